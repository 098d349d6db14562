Partial Class FRM_Nota_Fiscal_Identificacao
    Inherits DevExpress.XtraEditors.XtraForm

    'Form substitui Dispose para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblCEP As System.Windows.Forms.Label
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents lblNomeCliente As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtSubserie As Controles.TextoNumerico
    Friend WithEvents txtSerie As Controles.TextoNumerico
    Friend WithEvents PbOK_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbTeclado_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbFim_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtNumeroBNF As Controles.TextoNumerico
    Friend WithEvents pbPulaNota_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOk As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuPulaNota As Pelvatra.PowerTouch.PowerButtonMenuItem
    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Nota_Fiscal_Identificacao))
        Me.PowerButtonMenuItem11 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem12 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem13 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.panelDadosProduto = New System.Windows.Forms.Panel
        Me.pbPulaNota_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbOK_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbTeclado_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbFim_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblNomeCliente = New System.Windows.Forms.Label
        Me.txtSubserie = New Controles.TextoNumerico
        Me.txtSerie = New Controles.TextoNumerico
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.lblCEP = New System.Windows.Forms.Label
        Me.txtNumeroBNF = New Controles.TextoNumerico
        Me.PbMenuGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton4 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem2 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem3 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuOk = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuPulaNota = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PowerButtonMenuItem11
        '
        Me.PowerButtonMenuItem11.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem11.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem11.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem11.Text = "&Clientes"
        '
        'PowerButtonMenuItem12
        '
        Me.PowerButtonMenuItem12.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem13
        '
        Me.PowerButtonMenuItem13.Text = "&Produtos"
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.pbPulaNota_Touch)
        Me.panelDadosProduto.Controls.Add(Me.PbOK_Touch)
        Me.panelDadosProduto.Controls.Add(Me.PbTeclado_Touch)
        Me.panelDadosProduto.Controls.Add(Me.PbFim_Touch)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 41)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(678, 182)
        Me.panelDadosProduto.TabIndex = 0
        '
        'pbPulaNota_Touch
        '
        Me.pbPulaNota_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleThreeD
        Me.pbPulaNota_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.pbPulaNota_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbPulaNota_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.pbPulaNota_Touch.CornerStyle = "2;2;2;2"
        Me.pbPulaNota_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbPulaNota_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.pbPulaNota_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbPulaNota_Touch.DisabledGradient = True
        Me.pbPulaNota_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbPulaNota_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbPulaNota_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbPulaNota_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.pbPulaNota_Touch.DownGradient = True
        Me.pbPulaNota_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.pbPulaNota_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.pbPulaNota_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantOffice
        Me.pbPulaNota_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleRaised
        Me.pbPulaNota_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbPulaNota_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.pbPulaNota_Touch.Gradient = True
        Me.pbPulaNota_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbPulaNota_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbPulaNota_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pbPulaNota_Touch.ImageMargins = "4;3;6;6"
        Me.pbPulaNota_Touch.Location = New System.Drawing.Point(10, 110)
        Me.pbPulaNota_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbPulaNota_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.pbPulaNota_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbPulaNota_Touch.MouseInGradient = True
        Me.pbPulaNota_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbPulaNota_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbPulaNota_Touch.Name = "pbPulaNota_Touch"
        Me.pbPulaNota_Touch.Size = New System.Drawing.Size(142, 56)
        Me.pbPulaNota_Touch.TabIndex = 477
        Me.pbPulaNota_Touch.Text = "Cancela Atual"
        Me.pbPulaNota_Touch.TextMargins = "0;0;0;0"
        Me.pbPulaNota_Touch.TextWrap = True
        Me.pbPulaNota_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNone
        '
        'PbOK_Touch
        '
        Me.PbOK_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleThreeD
        Me.PbOK_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbOK_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbOK_Touch.CornerStyle = "2;2;2;2"
        Me.PbOK_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbOK_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbOK_Touch.DisabledGradient = True
        Me.PbOK_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbOK_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbOK_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbOK_Touch.DownGradient = True
        Me.PbOK_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbOK_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbOK_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantOffice
        Me.PbOK_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleRaised
        Me.PbOK_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbOK_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbOK_Touch.Gradient = True
        Me.PbOK_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbOK_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbOK_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbOK_Touch.ImageMargins = "4;3;6;6"
        Me.PbOK_Touch.Location = New System.Drawing.Point(521, 110)
        Me.PbOK_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbOK_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbOK_Touch.MouseInGradient = True
        Me.PbOK_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbOK_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbOK_Touch.Name = "PbOK_Touch"
        Me.PbOK_Touch.Size = New System.Drawing.Size(64, 56)
        Me.PbOK_Touch.TabIndex = 476
        Me.PbOK_Touch.Text = "Ok"
        Me.PbOK_Touch.TextMargins = "0;0;0;0"
        Me.PbOK_Touch.TextWrap = True
        Me.PbOK_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNone
        '
        'PbTeclado_Touch
        '
        Me.PbTeclado_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleThreeD
        Me.PbTeclado_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbTeclado_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTeclado_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbTeclado_Touch.CornerStyle = "2;2;2;2"
        Me.PbTeclado_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTeclado_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbTeclado_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbTeclado_Touch.DisabledGradient = True
        Me.PbTeclado_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTeclado_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTeclado_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTeclado_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbTeclado_Touch.DownGradient = True
        Me.PbTeclado_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbTeclado_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbTeclado_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantOffice
        Me.PbTeclado_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleRaised
        Me.PbTeclado_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbTeclado_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbTeclado_Touch.Gradient = True
        Me.PbTeclado_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTeclado_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTeclado_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbTeclado_Touch.ImageMargins = "4;3;6;6"
        Me.PbTeclado_Touch.Location = New System.Drawing.Point(392, 110)
        Me.PbTeclado_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTeclado_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbTeclado_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbTeclado_Touch.MouseInGradient = True
        Me.PbTeclado_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTeclado_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTeclado_Touch.Name = "PbTeclado_Touch"
        Me.PbTeclado_Touch.Size = New System.Drawing.Size(112, 56)
        Me.PbTeclado_Touch.TabIndex = 475
        Me.PbTeclado_Touch.Text = "Teclado"
        Me.PbTeclado_Touch.TextMargins = "0;0;0;0"
        Me.PbTeclado_Touch.TextWrap = True
        Me.PbTeclado_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNone
        '
        'PbFim_Touch
        '
        Me.PbFim_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleThreeD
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
        Me.PbFim_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantOffice
        Me.PbFim_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleRaised
        Me.PbFim_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbFim_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbFim_Touch.Gradient = True
        Me.PbFim_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbFim_Touch.ImageMargins = "4;3;6;6"
        Me.PbFim_Touch.Location = New System.Drawing.Point(601, 110)
        Me.PbFim_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFim_Touch.MouseInGradient = True
        Me.PbFim_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.Name = "PbFim_Touch"
        Me.PbFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.PbFim_Touch.TabIndex = 474
        Me.PbFim_Touch.Text = "Fim"
        Me.PbFim_Touch.TextMargins = "0;0;0;0"
        Me.PbFim_Touch.TextWrap = True
        Me.PbFim_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNone
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblNomeCliente)
        Me.GroupBox1.Controls.Add(Me.txtSubserie)
        Me.GroupBox1.Controls.Add(Me.txtSerie)
        Me.GroupBox1.Controls.Add(Me.lblTelefone)
        Me.GroupBox1.Controls.Add(Me.lblCEP)
        Me.GroupBox1.Controls.Add(Me.txtNumeroBNF)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(656, 88)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeCliente.Location = New System.Drawing.Point(24, 18)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.Size = New System.Drawing.Size(120, 12)
        Me.lblNomeCliente.TabIndex = 220
        Me.lblNomeCliente.Text = "nº de Ordem"
        Me.lblNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSubserie
        '
        Me.txtSubserie.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubserie.BackColor = System.Drawing.Color.White
        Me.txtSubserie.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ControlePadrao
        Me.txtSubserie.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSubserie.Foco = Controles.TextoNumerico.TipoGotFocus.SelecAll
        Me.txtSubserie.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubserie.ForeColor = System.Drawing.Color.Navy
        Me.txtSubserie.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtSubserie.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoNormal
        Me.txtSubserie.Location = New System.Drawing.Point(472, 34)
        Me.txtSubserie.MaxLength = 50
        Me.txtSubserie.Name = "txtSubserie"
        Me.txtSubserie.ReadOnly = True
        Me.txtSubserie.Size = New System.Drawing.Size(160, 32)
        Me.txtSubserie.TabIndex = 2
        Me.txtSubserie.Tag = "OBRIGATORIO"
        Me.txtSubserie.Text = "A"
        '
        'txtSerie
        '
        Me.txtSerie.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerie.BackColor = System.Drawing.Color.White
        Me.txtSerie.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ControlePadrao
        Me.txtSerie.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerie.Foco = Controles.TextoNumerico.TipoGotFocus.SelecFirstName
        Me.txtSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerie.ForeColor = System.Drawing.Color.Navy
        Me.txtSerie.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtSerie.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoNormal
        Me.txtSerie.Location = New System.Drawing.Point(280, 34)
        Me.txtSerie.MaxLength = 50
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.ReadOnly = True
        Me.txtSerie.Size = New System.Drawing.Size(160, 32)
        Me.txtSerie.TabIndex = 1
        Me.txtSerie.TabStop = False
        Me.txtSerie.Text = "D1"
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(280, 18)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelefone.Size = New System.Drawing.Size(64, 12)
        Me.lblTelefone.TabIndex = 237
        Me.lblTelefone.Text = "Serie"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCEP
        '
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(472, 16)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(72, 12)
        Me.lblCEP.TabIndex = 231
        Me.lblCEP.Text = "Subserie"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroBNF
        '
        Me.txtNumeroBNF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroBNF.BackColor = System.Drawing.Color.White
        Me.txtNumeroBNF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ControlePadrao
        Me.txtNumeroBNF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroBNF.Foco = Controles.TextoNumerico.TipoGotFocus.SelecFirstName
        Me.txtNumeroBNF.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroBNF.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroBNF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNumeroBNF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoNormal
        Me.txtNumeroBNF.Location = New System.Drawing.Point(24, 34)
        Me.txtNumeroBNF.MaxLength = 50
        Me.txtNumeroBNF.Name = "txtNumeroBNF"
        Me.txtNumeroBNF.ReadOnly = True
        Me.txtNumeroBNF.Size = New System.Drawing.Size(224, 32)
        Me.txtNumeroBNF.TabIndex = 0
        Me.txtNumeroBNF.TabStop = False
        Me.txtNumeroBNF.Text = "1234567890"
        '
        'PbMenuGravar
        '
        Me.PbMenuGravar.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuGravar.Text = "Gravar Dados na Ficha"
        '
        'PowerButtonFim
        '
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleThreeD
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleFlat
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantOffice
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleRaised
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectLightened
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarkened
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(112, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(66, 32)
        Me.PowerButtonFim.TabIndex = 8
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNone
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleThreeD
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleFlat
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantOffice
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleRaised
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectLightened
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarkened
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(178, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleOneButtonWithMenuDropDown
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(520, 32)
        Me.PowerButton7.TabIndex = 9
        Me.PowerButton7.TabStop = False
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNone
        '
        'PowerButton4
        '
        Me.PowerButton4.Active = False
        Me.PowerButton4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton4.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleThreeD
        Me.PowerButton4.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleFlat
        Me.PowerButton4.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PowerButton4.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton4.DisabledGradient = True
        Me.PowerButton4.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.DownGradient = True
        Me.PowerButton4.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantOffice
        Me.PowerButton4.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleRaised
        Me.PowerButton4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton4.Gradient = True
        Me.PowerButton4.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectLightened
        Me.PowerButton4.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarkened
        Me.PowerButton4.ImageIndex = 0
        Me.PowerButton4.ImageMargins = "5;4;5;5"
        Me.PowerButton4.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.Location = New System.Drawing.Point(0, 230)
        Me.PowerButton4.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleOneButtonWithMenuDropDown
        Me.PowerButton4.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem2, Me.PowerButtonMenuItem3, Me.PowerButtonMenuItem4})
        Me.PowerButton4.MenuSidebar = True
        Me.PowerButton4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton4.MouseInGradient = True
        Me.PowerButton4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.ShowDefaultBorder = False
        Me.PowerButton4.Size = New System.Drawing.Size(698, 17)
        Me.PowerButton4.TabIndex = 12
        Me.PowerButton4.TabStop = False
        Me.PowerButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.TextMargins = "2;0;0;0"
        Me.PowerButton4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNone
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.Index = 0
        Me.PowerButtonMenuItem2.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem2.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem2.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem2.Text = "&Clientes"
        '
        'PowerButtonMenuItem3
        '
        Me.PowerButtonMenuItem3.Index = 1
        Me.PowerButtonMenuItem3.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 2
        Me.PowerButtonMenuItem4.Text = "&Produtos"
        '
        'PowerButtonOperacoes
        '
        Me.PowerButtonOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleThreeD
        Me.PowerButtonOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleFlat
        Me.PowerButtonOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonOperacoes.DisabledGradient = True
        Me.PowerButtonOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOperacoes.DownGradient = True
        Me.PowerButtonOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantOffice
        Me.PowerButtonOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleRaised
        Me.PowerButtonOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.Gradient = True
        Me.PowerButtonOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperacoes.Image = CType(resources.GetObject("PowerButtonOperacoes.Image"), System.Drawing.Image)
        Me.PowerButtonOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectLightened
        Me.PowerButtonOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarkened
        Me.PowerButtonOperacoes.ImageMargins = "5;4;5;5"
        Me.PowerButtonOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PowerButtonOperacoes.Menu = True
        Me.PowerButtonOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleOneButtonWithMenuDropDown
        Me.PowerButtonOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOk, Me.PbMenuPulaNota})
        Me.PowerButtonOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PowerButtonOperacoes.MenuSidebar = True
        Me.PowerButtonOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonOperacoes.MouseInGradient = True
        Me.PowerButtonOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonOperacoes.Name = "PowerButtonOperacoes"
        Me.PowerButtonOperacoes.ShowDefaultBorder = False
        Me.PowerButtonOperacoes.Size = New System.Drawing.Size(112, 32)
        Me.PowerButtonOperacoes.TabIndex = 436
        Me.PowerButtonOperacoes.TabStop = False
        Me.PowerButtonOperacoes.Text = "&Operacoes"
        Me.PowerButtonOperacoes.TextMargins = "0;0;-18;0"
        Me.PowerButtonOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNone
        '
        'PbMenuOk
        '
        Me.PbMenuOk.Index = 0
        Me.PbMenuOk.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuOk.Text = "Ok"
        '
        'PbMenuPulaNota
        '
        Me.PbMenuPulaNota.Index = 1
        Me.PbMenuPulaNota.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuPulaNota.Text = "Cancela Nota Atual"
        '
        'FRM_Nota_Fiscal_Identificacao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(698, 247)
        Me.ControlBox = False
        Me.Controls.Add(Me.PowerButtonOperacoes)
        Me.Controls.Add(Me.PowerButton4)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Nota_Fiscal_Identificacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Documento de Substituição ao Cupom Fiscal ::"
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
