<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Desconto_Seleciona_Tipo
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ColunaNome As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HbProduto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaValor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaReais As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbFim_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbSeleciona_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lstDesconto As System.Windows.Forms.ListView

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstDesconto = New System.Windows.Forms.ListView()
        Me.ColunaCodigo = New System.Windows.Forms.ColumnHeader()
        Me.ColunaNome = New System.Windows.Forms.ColumnHeader()
        Me.ColunaValor = New System.Windows.Forms.ColumnHeader()
        Me.ColunaReais = New System.Windows.Forms.ColumnHeader()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.HbProduto = New Pelvatra.PowerTouch.PowerButton()
        Me.PbSeleciona_Touch = New Pelvatra.PowerTouch.PowerButton()
        Me.PbFim_Touch = New Pelvatra.PowerTouch.PowerButton()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstDesconto
        '
        Me.lstDesconto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstDesconto.BackColor = System.Drawing.Color.LightCyan
        Me.lstDesconto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstDesconto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColunaCodigo, Me.ColunaNome, Me.ColunaValor, Me.ColunaReais})
        Me.lstDesconto.Font = New System.Drawing.Font("Arial", 17.0!, System.Drawing.FontStyle.Bold)
        Me.lstDesconto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstDesconto.FullRowSelect = True
        Me.lstDesconto.GridLines = True
        Me.lstDesconto.HideSelection = False
        Me.lstDesconto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstDesconto.Location = New System.Drawing.Point(9, 8)
        Me.lstDesconto.MultiSelect = False
        Me.lstDesconto.Name = "lstDesconto"
        Me.lstDesconto.Size = New System.Drawing.Size(367, 392)
        Me.lstDesconto.TabIndex = 0
        Me.lstDesconto.View = System.Windows.Forms.View.Details
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.Text = "Codigo"
        Me.ColunaCodigo.Width = 0
        '
        'ColunaNome
        '
        Me.ColunaNome.Text = "Nome"
        Me.ColunaNome.Width = 330
        '
        'ColunaValor
        '
        Me.ColunaValor.Text = "Valor"
        Me.ColunaValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValor.Width = 0
        '
        'ColunaReais
        '
        Me.ColunaReais.Text = "Reais"
        Me.ColunaReais.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColunaReais.Width = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.HbProduto)
        Me.PanelControl2.Controls.Add(Me.lstDesconto)
        Me.PanelControl2.Controls.Add(Me.PbSeleciona_Touch)
        Me.PanelControl2.Controls.Add(Me.PbFim_Touch)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 8)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(600, 408)
        Me.PanelControl2.TabIndex = 0
        Me.PanelControl2.Text = "PanelControl2"
        '
        'HbProduto
        '
        Me.HbProduto.Active = False
        Me.HbProduto.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdNormal
        Me.HbProduto.BackColor = System.Drawing.SystemColors.Control
        Me.HbProduto.Bevel = Pelvatra.PowerTouch.PowerButtonEnum.asdBevel.asdNoBevel
        Me.HbProduto.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.HbProduto.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.HbProduto.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.HbProduto.CornerRoundingLevel = "0;0;0;0"
        Me.HbProduto.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HbProduto.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbProduto.DisabledGradient = True
        Me.HbProduto.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbProduto.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbProduto.DownGradient = True
        Me.HbProduto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbProduto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbProduto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVertical
        Me.HbProduto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdSystem
        Me.HbProduto.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.HbProduto.ForeColor = System.Drawing.Color.White
        Me.HbProduto.Gradient = True
        Me.HbProduto.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.HbProduto.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbProduto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.HbProduto.Location = New System.Drawing.Point(10, 9)
        Me.HbProduto.Menu = True
        Me.HbProduto.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdDropdown
        Me.HbProduto.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.HbProduto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbProduto.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.HbProduto.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbProduto.MouseInGradient = True
        Me.HbProduto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbProduto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbProduto.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.HbProduto.Name = "HbProduto"
        Me.HbProduto.ShowDefaultBorder = False
        Me.HbProduto.ShowMenuButtonTriangle = False
        Me.HbProduto.Size = New System.Drawing.Size(365, 33)
        Me.HbProduto.TabIndex = 1
        Me.HbProduto.TabStop = False
        Me.HbProduto.Text = "Desconto(s)"
        Me.HbProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HbProduto.TextMargins = "2;0;0;0"
        Me.HbProduto.TextWrap = True
        Me.HbProduto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdPrevious
        '
        'PbSeleciona_Touch
        '
        Me.PbSeleciona_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdNormal
        Me.PbSeleciona_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbSeleciona_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbSeleciona_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbSeleciona_Touch.CornerStyle = "2;2;2;2"
        Me.PbSeleciona_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbSeleciona_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbSeleciona_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbSeleciona_Touch.DisabledGradient = True
        Me.PbSeleciona_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbSeleciona_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbSeleciona_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbSeleciona_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbSeleciona_Touch.DownGradient = True
        Me.PbSeleciona_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbSeleciona_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbSeleciona_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVertical
        Me.PbSeleciona_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdSystem
        Me.PbSeleciona_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbSeleciona_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbSeleciona_Touch.Gradient = True
        Me.PbSeleciona_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbSeleciona_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbSeleciona_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbSeleciona_Touch.ImageMargins = "4;3;6;6"
        Me.PbSeleciona_Touch.Location = New System.Drawing.Point(432, 124)
        Me.PbSeleciona_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbSeleciona_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbSeleciona_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbSeleciona_Touch.MouseInGradient = True
        Me.PbSeleciona_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbSeleciona_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbSeleciona_Touch.Name = "PbSeleciona_Touch"
        Me.PbSeleciona_Touch.Size = New System.Drawing.Size(112, 56)
        Me.PbSeleciona_Touch.TabIndex = 468
        Me.PbSeleciona_Touch.Text = "Seleciona"
        Me.PbSeleciona_Touch.TextMargins = "0;0;0;0"
        Me.PbSeleciona_Touch.TextWrap = True
        Me.PbSeleciona_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdPrevious
        '
        'PbFim_Touch
        '
        Me.PbFim_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdNormal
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
        Me.PbFim_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVertical
        Me.PbFim_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdSystem
        Me.PbFim_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbFim_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbFim_Touch.Gradient = True
        Me.PbFim_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbFim_Touch.ImageMargins = "4;3;6;6"
        Me.PbFim_Touch.Location = New System.Drawing.Point(432, 228)
        Me.PbFim_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFim_Touch.MouseInGradient = True
        Me.PbFim_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.Name = "PbFim_Touch"
        Me.PbFim_Touch.Size = New System.Drawing.Size(112, 56)
        Me.PbFim_Touch.TabIndex = 462
        Me.PbFim_Touch.Text = "Fim"
        Me.PbFim_Touch.TextMargins = "0;0;0;0"
        Me.PbFim_Touch.TextWrap = True
        Me.PbFim_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdPrevious
        '
        'FRM_Desconto_Seleciona_Tipo
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(618, 424)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Desconto_Seleciona_Tipo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tipos de Desconto"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
