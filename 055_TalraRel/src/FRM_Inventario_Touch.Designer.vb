Partial Public Class FRM_Inventario_Touch
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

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

    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraSuperior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lblRetornoTouch As System.Windows.Forms.Label
    Friend WithEvents GroupBoxTeclado_Touch As System.Windows.Forms.GroupBox
    Friend WithEvents PbOK_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbFim_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDiferenca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPrecoUnitario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtProduto As Controles.TextoNumerico
    Friend WithEvents txtCodigo As Controles.TextoNumerico
    Friend WithEvents PbMenuConfirma As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents btConfirma As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ColQtdeAtual As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeContada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPrecoCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFator As DevExpress.XtraGrid.Columns.GridColumn

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Inventario_Touch))
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuConfirma = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraSuperior = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.txtCodigo = New Controles.TextoNumerico
        Me.GroupBoxTeclado_Touch = New System.Windows.Forms.GroupBox
        Me.PbOK_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.btConfirma = New Pelvatra.PowerTouch.PowerButton
        Me.PbFim_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.ControleTeclado1 = New TecladoTouch.ControleTeclado
        Me.txtProduto = New Controles.TextoNumerico
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeContada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQtdeAtual = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDiferenca = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColUnidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPrecoUnitario = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColValor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPrecoCompra = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColFator = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lblRetornoTouch = New System.Windows.Forms.Label
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GroupBoxTeclado_Touch.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Enhanced
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FourSides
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
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Faded
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.SystemEmulation2000
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Augment
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Shrink
        Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Emulated2000
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuConfirma})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(120, 30)
        Me.PbMenuOperacoes.TabIndex = 1
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operacoes"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuConfirma
        '
        Me.PbMenuConfirma.Index = 0
        Me.PbMenuConfirma.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuConfirma.Text = "Confirma"
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Enhanced
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FourSides
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.SystemDefault
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Faded
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.SystemEmulation2000
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Augment
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Shrink
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuFim.Location = New System.Drawing.Point(120, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.SystemDefault
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(64, 30)
        Me.PbMenuFim.TabIndex = 8
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbBarraSuperior
        '
        Me.PbBarraSuperior.Active = False
        Me.PbBarraSuperior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraSuperior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Enhanced
        Me.PbBarraSuperior.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraSuperior.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbBarraSuperior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FourSides
        Me.PbBarraSuperior.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraSuperior.DisabledGradient = True
        Me.PbBarraSuperior.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraSuperior.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraSuperior.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraSuperior.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.DownGradient = True
        Me.PbBarraSuperior.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbBarraSuperior.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbBarraSuperior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Faded
        Me.PbBarraSuperior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.SystemEmulation2000
        Me.PbBarraSuperior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraSuperior.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.Gradient = True
        Me.PbBarraSuperior.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraSuperior.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraSuperior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraSuperior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Augment
        Me.PbBarraSuperior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Shrink
        Me.PbBarraSuperior.ImageMargins = "3;0;0;0"
        Me.PbBarraSuperior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbBarraSuperior.Location = New System.Drawing.Point(184, 0)
        Me.PbBarraSuperior.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraSuperior.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraSuperior.MouseInGradient = True
        Me.PbBarraSuperior.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbBarraSuperior.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbBarraSuperior.Name = "PbBarraSuperior"
        Me.PbBarraSuperior.ShowDefaultBorder = False
        Me.PbBarraSuperior.ShowMenuButtonTriangle = False
        Me.PbBarraSuperior.Size = New System.Drawing.Size(776, 30)
        Me.PbBarraSuperior.TabIndex = 9
        Me.PbBarraSuperior.TabStop = False
        Me.PbBarraSuperior.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbBarraSuperior.TextMargins = "0;0;10;0"
        Me.PbBarraSuperior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Enhanced
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.Bevel = 0
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FourSides
        Me.PbBarraRodape.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.SystemDefault
        Me.PbBarraRodape.CornerRoundingLevel = "0;0;0;0"
        Me.PbBarraRodape.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Faded
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.SystemEmulation2000
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 552)
        Me.PbBarraRodape.Menu = True
        Me.PbBarraRodape.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Emulated2000
        Me.PbBarraRodape.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraRodape.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FourSides
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbBarraRodape.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.SystemDefault
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(800, 18)
        Me.PbBarraRodape.TabIndex = 307
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = "F2 - Confirma  "
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;2;0"
        Me.PbBarraRodape.TextWrap = True
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.txtCodigo)
        Me.PanelControl1.Controls.Add(Me.GroupBoxTeclado_Touch)
        Me.PanelControl1.Controls.Add(Me.txtProduto)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(777, 504)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'txtCodigo
        '
        Me.txtCodigo.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigo.BackColor = System.Drawing.Color.White
        Me.txtCodigo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCodigo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigo.Foco = Controles.TextoNumerico.TipoGotFocus.GrayAzul
        Me.txtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numeros_Inteiros
        Me.txtCodigo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtCodigo.Location = New System.Drawing.Point(8, 8)
        Me.txtCodigo.MaxLength = 20
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(120, 38)
        Me.txtCodigo.TabIndex = 11
        Me.txtCodigo.TabStop = False
        Me.txtCodigo.Tag = "OBRIGATORIO"
        Me.txtCodigo.Text = "5100"
        '
        'GroupBoxTeclado_Touch
        '
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.PbOK_Touch)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.btConfirma)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.PbFim_Touch)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.ControleTeclado1)
        Me.GroupBoxTeclado_Touch.Location = New System.Drawing.Point(531, 3)
        Me.GroupBoxTeclado_Touch.Name = "GroupBoxTeclado_Touch"
        Me.GroupBoxTeclado_Touch.Size = New System.Drawing.Size(236, 493)
        Me.GroupBoxTeclado_Touch.TabIndex = 10
        Me.GroupBoxTeclado_Touch.TabStop = False
        '
        'PbOK_Touch
        '
        Me.PbOK_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Enhanced
        Me.PbOK_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbOK_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbOK_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbOK_Touch.CornerStyle = "2;2;2;2"
        Me.PbOK_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbOK_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbOK_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(255, Byte), CType(255, Byte))
        Me.PbOK_Touch.DisabledGradient = True
        Me.PbOK_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbOK_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(10, Byte))
        Me.PbOK_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbOK_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbOK_Touch.DownGradient = True
        Me.PbOK_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbOK_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbOK_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Faded
        Me.PbOK_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.SystemEmulation2000
        Me.PbOK_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbOK_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbOK_Touch.Gradient = True
        Me.PbOK_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbOK_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(10, Byte))
        Me.PbOK_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbOK_Touch.ImageMargins = "4;3;6;6"
        Me.PbOK_Touch.Location = New System.Drawing.Point(158, 353)
        Me.PbOK_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbOK_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbOK_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(255, Byte), CType(255, Byte))
        Me.PbOK_Touch.MouseInGradient = True
        Me.PbOK_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbOK_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(10, Byte))
        Me.PbOK_Touch.Name = "PbOK_Touch"
        Me.PbOK_Touch.Size = New System.Drawing.Size(64, 56)
        Me.PbOK_Touch.TabIndex = 461
        Me.PbOK_Touch.Text = "Ok"
        Me.PbOK_Touch.TextMargins = "0;0;0;0"
        Me.PbOK_Touch.TextWrap = True
        Me.PbOK_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'btConfirma
        '
        Me.btConfirma.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Enhanced
        Me.btConfirma.BackColor = System.Drawing.SystemColors.Control
        Me.btConfirma.BorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.btConfirma.CornerRoundingLevel = "2;2;2;2"
        Me.btConfirma.CornerStyle = "2;2;2;2"
        Me.btConfirma.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.btConfirma.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btConfirma.DisabledForeColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(255, Byte), CType(255, Byte))
        Me.btConfirma.DisabledGradient = True
        Me.btConfirma.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.btConfirma.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.btConfirma.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.btConfirma.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.btConfirma.DownGradient = True
        Me.btConfirma.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.btConfirma.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.btConfirma.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Faded
        Me.btConfirma.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.SystemEmulation2000
        Me.btConfirma.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btConfirma.ForeColor = System.Drawing.Color.LightCyan
        Me.btConfirma.Gradient = True
        Me.btConfirma.GradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.btConfirma.GradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.btConfirma.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btConfirma.ImageMargins = "4;3;6;6"
        Me.btConfirma.Location = New System.Drawing.Point(16, 424)
        Me.btConfirma.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.btConfirma.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btConfirma.MouseInForeColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(255, Byte), CType(255, Byte))
        Me.btConfirma.MouseInGradient = True
        Me.btConfirma.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.btConfirma.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.btConfirma.Name = "btConfirma"
        Me.btConfirma.Size = New System.Drawing.Size(208, 56)
        Me.btConfirma.TabIndex = 463
        Me.btConfirma.Text = "Confirma"
        Me.btConfirma.TextMargins = "0;0;0;0"
        Me.btConfirma.TextWrap = True
        Me.btConfirma.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbFim_Touch
        '
        Me.PbFim_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Enhanced
        Me.PbFim_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbFim_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbFim_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbFim_Touch.CornerStyle = "2;2;2;2"
        Me.PbFim_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbFim_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(255, Byte), CType(255, Byte))
        Me.PbFim_Touch.DisabledGradient = True
        Me.PbFim_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbFim_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(69, Byte), CType(0, Byte))
        Me.PbFim_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbFim_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbFim_Touch.DownGradient = True
        Me.PbFim_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbFim_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbFim_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Faded
        Me.PbFim_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.SystemEmulation2000
        Me.PbFim_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbFim_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbFim_Touch.Gradient = True
        Me.PbFim_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbFim_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(69, Byte), CType(0, Byte))
        Me.PbFim_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbFim_Touch.ImageMargins = "4;3;6;6"
        Me.PbFim_Touch.Location = New System.Drawing.Point(14, 353)
        Me.PbFim_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbFim_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(255, Byte), CType(255, Byte))
        Me.PbFim_Touch.MouseInGradient = True
        Me.PbFim_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbFim_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(69, Byte), CType(0, Byte))
        Me.PbFim_Touch.Name = "PbFim_Touch"
        Me.PbFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.PbFim_Touch.TabIndex = 462
        Me.PbFim_Touch.Text = "Fim"
        Me.PbFim_Touch.TextMargins = "0;0;0;0"
        Me.PbFim_Touch.TextWrap = True
        Me.PbFim_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'ControleTeclado1
        '
        Me.ControleTeclado1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ControleTeclado1.EnterAtivado = Nothing
        Me.ControleTeclado1.ExibeLeitorDigitais = ""
        Me.ControleTeclado1.ExibeValor = ""
        Me.ControleTeclado1.ExibeValor2 = ""
        Me.ControleTeclado1.ExibeValor3 = ""
        Me.ControleTeclado1.Location = New System.Drawing.Point(6, 11)
        Me.ControleTeclado1.Name = "ControleTeclado1"
        Me.ControleTeclado1.Size = New System.Drawing.Size(224, 336)
        Me.ControleTeclado1.TabIndex = 0
        '
        'txtProduto
        '
        Me.txtProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtProduto.BackColor = System.Drawing.Color.White
        Me.txtProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtProduto.Foco = Controles.TextoNumerico.TipoGotFocus.GrayAzul
        Me.txtProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numeros_Inteiros
        Me.txtProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtProduto.Location = New System.Drawing.Point(136, 8)
        Me.txtProduto.MaxLength = 20
        Me.txtProduto.Name = "txtProduto"
        Me.txtProduto.ReadOnly = True
        Me.txtProduto.Size = New System.Drawing.Size(384, 38)
        Me.txtProduto.TabIndex = 9
        Me.txtProduto.TabStop = False
        Me.txtProduto.Tag = "OBRIGATORIO"
        Me.txtProduto.Text = "PAO BRANCO"
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(8, 55)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2, Me.RepositoryItemCalcEdit2, Me.RepositoryItemDateEdit1, Me.RepositoryItemTextEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(512, 440)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(132, Byte), CType(171, Byte), CType(228, Byte))
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(247, Byte), CType(251, Byte), CType(255, Byte))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(154, Byte), CType(190, Byte), CType(243, Byte))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(247, Byte), CType(251, Byte), CType(255, Byte))
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(231, Byte), CType(242, Byte), CType(254, Byte))
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(132, Byte), CType(171, Byte), CType(228, Byte))
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(62, Byte), CType(109, Byte), CType(185, Byte))
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(59, Byte), CType(97, Byte), CType(156, Byte))
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(49, Byte), CType(106, Byte), CType(197, Byte))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(132, Byte), CType(171, Byte), CType(228, Byte))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Red
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(62, Byte), CType(109, Byte), CType(185, Byte))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(132, Byte), CType(171, Byte), CType(228, Byte))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(153, Byte), CType(228, Byte))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(208, Byte), CType(224, Byte), CType(251, Byte))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(99, Byte), CType(127, Byte), CType(196, Byte))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(249, Byte), CType(252, Byte), CType(255, Byte))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(88, Byte), CType(129, Byte), CType(185, Byte))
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
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(69, Byte), CType(126, Byte), CType(217, Byte))
        Me.GridView2.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(99, Byte), CType(127, Byte), CType(196, Byte))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColCodigo, Me.ColProduto, Me.ColQtdeContada, Me.ColQtdeAtual, Me.ColDiferenca, Me.ColUnidade, Me.ColPrecoUnitario, Me.ColValor, Me.ColPrecoCompra, Me.ColFator})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", Me.ColProduto, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", Me.ColQtdeAtual, "{0:n2}")})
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
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColCodigo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.ColCodigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigo.AppearanceCell.Options.UseFont = True
        Me.ColCodigo.AppearanceCell.Options.UseForeColor = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColCodigo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigo.AppearanceHeader.Options.UseFont = True
        Me.ColCodigo.AppearanceHeader.Options.UseForeColor = True
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Codigo"
        Me.ColCodigo.FieldName = "Código Produto"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowMove = False
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.OptionsFilter.AllowAutoFilter = False
        Me.ColCodigo.OptionsFilter.AllowFilter = False
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 0
        Me.ColCodigo.Width = 90
        '
        'ColProduto
        '
        Me.ColProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.ColProduto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColProduto.AppearanceCell.Options.UseFont = True
        Me.ColProduto.AppearanceCell.Options.UseForeColor = True
        Me.ColProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColProduto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColProduto.AppearanceHeader.Options.UseFont = True
        Me.ColProduto.AppearanceHeader.Options.UseForeColor = True
        Me.ColProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.Caption = "Produto"
        Me.ColProduto.FieldName = "Nome Produto"
        Me.ColProduto.Name = "ColProduto"
        Me.ColProduto.OptionsColumn.AllowEdit = False
        Me.ColProduto.OptionsColumn.AllowFocus = False
        Me.ColProduto.OptionsColumn.AllowMove = False
        Me.ColProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColProduto.OptionsColumn.ReadOnly = True
        Me.ColProduto.OptionsFilter.AllowAutoFilter = False
        Me.ColProduto.OptionsFilter.AllowFilter = False
        Me.ColProduto.Visible = True
        Me.ColProduto.VisibleIndex = 1
        Me.ColProduto.Width = 180
        '
        'ColQtdeContada
        '
        Me.ColQtdeContada.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.ColQtdeContada.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeContada.AppearanceCell.Options.UseFont = True
        Me.ColQtdeContada.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeContada.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeContada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeContada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColQtdeContada.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeContada.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeContada.AppearanceHeader.Options.UseForeColor = True
        Me.ColQtdeContada.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeContada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColQtdeContada.Caption = "Qtde Contada"
        Me.ColQtdeContada.DisplayFormat.FormatString = "n3"
        Me.ColQtdeContada.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeContada.FieldName = "Quantidade Contada"
        Me.ColQtdeContada.Name = "ColQtdeContada"
        Me.ColQtdeContada.OptionsColumn.AllowEdit = False
        Me.ColQtdeContada.OptionsColumn.AllowFocus = False
        Me.ColQtdeContada.OptionsColumn.AllowMove = False
        Me.ColQtdeContada.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeContada.OptionsColumn.ReadOnly = True
        Me.ColQtdeContada.OptionsFilter.AllowAutoFilter = False
        Me.ColQtdeContada.OptionsFilter.AllowFilter = False
        Me.ColQtdeContada.Visible = True
        Me.ColQtdeContada.VisibleIndex = 2
        Me.ColQtdeContada.Width = 112
        '
        'ColQtdeAtual
        '
        Me.ColQtdeAtual.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.ColQtdeAtual.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeAtual.AppearanceCell.Options.UseFont = True
        Me.ColQtdeAtual.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeAtual.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeAtual.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeAtual.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColQtdeAtual.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeAtual.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeAtual.AppearanceHeader.Options.UseForeColor = True
        Me.ColQtdeAtual.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeAtual.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColQtdeAtual.Caption = "Qtde Atual"
        Me.ColQtdeAtual.DisplayFormat.FormatString = "n3"
        Me.ColQtdeAtual.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeAtual.FieldName = "Quantidade Atual"
        Me.ColQtdeAtual.Name = "ColQtdeAtual"
        Me.ColQtdeAtual.OptionsColumn.AllowEdit = False
        Me.ColQtdeAtual.OptionsColumn.AllowFocus = False
        Me.ColQtdeAtual.OptionsColumn.AllowMove = False
        Me.ColQtdeAtual.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeAtual.OptionsColumn.ReadOnly = True
        Me.ColQtdeAtual.OptionsFilter.AllowAutoFilter = False
        Me.ColQtdeAtual.OptionsFilter.AllowFilter = False
        Me.ColQtdeAtual.Width = 128
        '
        'ColDiferenca
        '
        Me.ColDiferenca.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.ColDiferenca.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDiferenca.AppearanceCell.Options.UseFont = True
        Me.ColDiferenca.AppearanceCell.Options.UseForeColor = True
        Me.ColDiferenca.AppearanceCell.Options.UseTextOptions = True
        Me.ColDiferenca.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColDiferenca.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColDiferenca.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDiferenca.AppearanceHeader.Options.UseFont = True
        Me.ColDiferenca.AppearanceHeader.Options.UseForeColor = True
        Me.ColDiferenca.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDiferenca.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDiferenca.Caption = "Diferenca"
        Me.ColDiferenca.DisplayFormat.FormatString = "n3"
        Me.ColDiferenca.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColDiferenca.FieldName = "Diferença"
        Me.ColDiferenca.Name = "ColDiferenca"
        Me.ColDiferenca.OptionsColumn.AllowEdit = False
        Me.ColDiferenca.OptionsColumn.AllowFocus = False
        Me.ColDiferenca.OptionsColumn.AllowMove = False
        Me.ColDiferenca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDiferenca.OptionsColumn.ReadOnly = True
        Me.ColDiferenca.OptionsFilter.AllowAutoFilter = False
        Me.ColDiferenca.OptionsFilter.AllowFilter = False
        '
        'ColUnidade
        '
        Me.ColUnidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.ColUnidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColUnidade.AppearanceCell.Options.UseFont = True
        Me.ColUnidade.AppearanceCell.Options.UseForeColor = True
        Me.ColUnidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColUnidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColUnidade.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColUnidade.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColUnidade.AppearanceHeader.Options.UseFont = True
        Me.ColUnidade.AppearanceHeader.Options.UseForeColor = True
        Me.ColUnidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColUnidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColUnidade.Caption = "Un"
        Me.ColUnidade.FieldName = "Unidade"
        Me.ColUnidade.Name = "ColUnidade"
        Me.ColUnidade.OptionsColumn.AllowEdit = False
        Me.ColUnidade.OptionsColumn.AllowFocus = False
        Me.ColUnidade.OptionsColumn.AllowMove = False
        Me.ColUnidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColUnidade.OptionsColumn.ReadOnly = True
        '
        'ColPrecoUnitario
        '
        Me.ColPrecoUnitario.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.ColPrecoUnitario.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPrecoUnitario.AppearanceCell.Options.UseFont = True
        Me.ColPrecoUnitario.AppearanceCell.Options.UseForeColor = True
        Me.ColPrecoUnitario.AppearanceCell.Options.UseTextOptions = True
        Me.ColPrecoUnitario.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPrecoUnitario.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColPrecoUnitario.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPrecoUnitario.AppearanceHeader.Options.UseFont = True
        Me.ColPrecoUnitario.AppearanceHeader.Options.UseForeColor = True
        Me.ColPrecoUnitario.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPrecoUnitario.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPrecoUnitario.Caption = "Preco Un"
        Me.ColPrecoUnitario.DisplayFormat.FormatString = "n2"
        Me.ColPrecoUnitario.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColPrecoUnitario.FieldName = "Preço Unitario"
        Me.ColPrecoUnitario.Name = "ColPrecoUnitario"
        Me.ColPrecoUnitario.OptionsColumn.AllowEdit = False
        Me.ColPrecoUnitario.OptionsColumn.AllowFocus = False
        Me.ColPrecoUnitario.OptionsColumn.AllowMove = False
        Me.ColPrecoUnitario.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColPrecoUnitario.OptionsColumn.ReadOnly = True
        '
        'ColValor
        '
        Me.ColValor.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.ColValor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColValor.AppearanceCell.Options.UseFont = True
        Me.ColValor.AppearanceCell.Options.UseForeColor = True
        Me.ColValor.AppearanceCell.Options.UseTextOptions = True
        Me.ColValor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColValor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColValor.AppearanceHeader.Options.UseFont = True
        Me.ColValor.AppearanceHeader.Options.UseForeColor = True
        Me.ColValor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValor.Caption = "Valor"
        Me.ColValor.DisplayFormat.FormatString = "n2"
        Me.ColValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValor.FieldName = "Valor"
        Me.ColValor.Name = "ColValor"
        Me.ColValor.OptionsColumn.AllowEdit = False
        Me.ColValor.OptionsColumn.AllowFocus = False
        Me.ColValor.OptionsColumn.AllowMove = False
        Me.ColValor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColValor.OptionsColumn.ReadOnly = True
        '
        'ColPrecoCompra
        '
        Me.ColPrecoCompra.Caption = "Preco Compra"
        Me.ColPrecoCompra.DisplayFormat.FormatString = "n2"
        Me.ColPrecoCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColPrecoCompra.FieldName = "Preço Compra"
        Me.ColPrecoCompra.Name = "ColPrecoCompra"
        Me.ColPrecoCompra.OptionsColumn.AllowEdit = False
        Me.ColPrecoCompra.OptionsColumn.AllowFocus = False
        Me.ColPrecoCompra.OptionsColumn.AllowMove = False
        Me.ColPrecoCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColPrecoCompra.OptionsColumn.ReadOnly = True
        '
        'ColFator
        '
        Me.ColFator.Caption = "Fator"
        Me.ColFator.FieldName = "Dividido Por"
        Me.ColFator.Name = "ColFator"
        Me.ColFator.OptionsColumn.AllowEdit = False
        Me.ColFator.OptionsColumn.AllowFocus = False
        Me.ColFator.OptionsColumn.AllowMove = False
        Me.ColFator.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFator.OptionsColumn.ReadOnly = True
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox2.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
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
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'lblRetornoTouch
        '
        Me.lblRetornoTouch.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetornoTouch.ForeColor = System.Drawing.Color.Navy
        Me.lblRetornoTouch.Location = New System.Drawing.Point(664, 4)
        Me.lblRetornoTouch.Name = "lblRetornoTouch"
        Me.lblRetornoTouch.Size = New System.Drawing.Size(112, 20)
        Me.lblRetornoTouch.TabIndex = 460
        Me.lblRetornoTouch.Text = "Retorno Touch"
        Me.lblRetornoTouch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRetornoTouch.Visible = False
        '
        'FRM_Inventario_Touch
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(166, Byte), CType(198, Byte), CType(239, Byte))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbBarraSuperior)
        Me.Controls.Add(Me.lblRetornoTouch)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Inventario_Touch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Inventario ::"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GroupBoxTeclado_Touch.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
