<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Pagamento_Escolha_Cliente
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PwBtOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwBtFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblNomeCliente As System.Windows.Forms.Label
    Friend WithEvents txtLimitePendura As Controles.TextoNumerico
    Friend WithEvents lblLimitePendura As System.Windows.Forms.Label
    Friend WithEvents PbMenuContinua As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuProcura As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem6 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtValorPendura As Controles.TextoNumerico
    Friend WithEvents txtTotalPermitido As Controles.TextoNumerico
    Friend WithEvents chkNaoAceitarPendura As System.Windows.Forms.CheckBox
    Friend WithEvents lblValorPendura As System.Windows.Forms.Label
    Friend WithEvents lblTotalPermitido As System.Windows.Forms.Label
    Friend WithEvents txtBusca As Controles.TextoNumerico
    Friend WithEvents lblBusca As System.Windows.Forms.Label
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblPesquisa As System.Windows.Forms.Label
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSaldoAtual As Controles.TextoNumerico
    Friend WithEvents lbltSaldoAtual As System.Windows.Forms.Label
    Friend WithEvents PbMenuDividirAssinada As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbFim_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbOK_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbTeclado_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbProcura_Cliente_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbDividir_Assinada_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents cbLoja As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblLoja As System.Windows.Forms.Label
    Friend WithEvents chkFidelidade As System.Windows.Forms.CheckBox
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents chkPrePago As System.Windows.Forms.CheckBox
    Friend WithEvents txtNome As Controles.TextoNumerico
    Friend WithEvents PbMenuDigitaFidelidade As Pelvatra.PowerTouch.PowerButtonMenuItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Pagamento_Escolha_Cliente))
        Me.PwBtOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuContinua = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuDividirAssinada = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProcura = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PwBtFim = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton3 = New Pelvatra.PowerTouch.PowerButton
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.lblCliente = New System.Windows.Forms.Label
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox
        Me.chkNaoAceitarPendura = New System.Windows.Forms.CheckBox
        Me.txtValorPendura = New Controles.TextoNumerico
        Me.lblValorPendura = New System.Windows.Forms.Label
        Me.txtTotalPermitido = New Controles.TextoNumerico
        Me.lblTotalPermitido = New System.Windows.Forms.Label
        Me.txtSaldoAtual = New Controles.TextoNumerico
        Me.lbltSaldoAtual = New System.Windows.Forms.Label
        Me.txtLimitePendura = New Controles.TextoNumerico
        Me.lblLimitePendura = New System.Windows.Forms.Label
        Me.txtNome = New Controles.TextoNumerico
        Me.lblNomeCliente = New System.Windows.Forms.Label
        Me.txtBusca = New Controles.TextoNumerico
        Me.lblBusca = New System.Windows.Forms.Label
        Me.lblPesquisa = New System.Windows.Forms.Label
        Me.PbRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem6 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pbProcura_Cliente_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.pbDividir_Assinada_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbOK_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbTeclado_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbFim_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkPrePago = New System.Windows.Forms.CheckBox
        Me.chkFidelidade = New System.Windows.Forms.CheckBox
        Me.cbLoja = New Stimulsoft.Controls.StiComboBox
        Me.lblLoja = New System.Windows.Forms.Label
        Me.PbMenuDigitaFidelidade = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PwBtOperacoes
        '
        Me.PwBtOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.WindowsXP
        Me.PwBtOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PwBtOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperacoes.DisabledGradient = True
        Me.PwBtOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperacoes.DownGradient = True
        Me.PwBtOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PwBtOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Popup
        Me.PwBtOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PwBtOperacoes.Gradient = True
        Me.PwBtOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtOperacoes.Image = CType(resources.GetObject("PwBtOperacoes.Image"), System.Drawing.Image)
        Me.PwBtOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.GrayScale
        Me.PwBtOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PwBtOperacoes.ImageMargins = "5;3;5;5"
        Me.PwBtOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PwBtOperacoes.Menu = True
        Me.PwBtOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Split
        Me.PwBtOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuContinua, Me.PbMenuDividirAssinada, Me.PbMenuProcura, Me.PbMenuDigitaFidelidade})
        Me.PwBtOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwBtOperacoes.MenuSidebar = True
        Me.PwBtOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtOperacoes.MouseInGradient = True
        Me.PwBtOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwBtOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwBtOperacoes.Name = "PwBtOperacoes"
        Me.PwBtOperacoes.ShowDefaultBorder = False
        Me.PwBtOperacoes.Size = New System.Drawing.Size(120, 30)
        Me.PwBtOperacoes.TabIndex = 271
        Me.PwBtOperacoes.TabStop = False
        Me.PwBtOperacoes.Text = "&Operações"
        Me.PwBtOperacoes.TextMargins = "0;0;-15;0"
        Me.PwBtOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuContinua
        '
        Me.PbMenuContinua.Index = 0
        Me.PbMenuContinua.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuContinua.Text = "&Continuar"
        '
        'PbMenuDividirAssinada
        '
        Me.PbMenuDividirAssinada.Index = 1
        Me.PbMenuDividirAssinada.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuDividirAssinada.Text = "&Divide Assinada"
        '
        'PbMenuProcura
        '
        Me.PbMenuProcura.Index = 2
        Me.PbMenuProcura.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuProcura.Text = "&Procura"
        '
        'PwBtFim
        '
        Me.PwBtFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.WindowsXP
        Me.PwBtFim.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PwBtFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Replace
        Me.PwBtFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtFim.DisabledGradient = True
        Me.PwBtFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFim.DownGradient = True
        Me.PwBtFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PwBtFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Popup
        Me.PwBtFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtFim.ForeColor = System.Drawing.Color.Navy
        Me.PwBtFim.Gradient = True
        Me.PwBtFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtFim.Image = CType(resources.GetObject("PwBtFim.Image"), System.Drawing.Image)
        Me.PwBtFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.GrayScale
        Me.PwBtFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PwBtFim.ImageMargins = "3;0;0;0"
        Me.PwBtFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtFim.Location = New System.Drawing.Point(120, 0)
        Me.PwBtFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtFim.MouseInGradient = True
        Me.PwBtFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwBtFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwBtFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Replace
        Me.PwBtFim.Name = "PwBtFim"
        Me.PwBtFim.ShowDefaultBorder = False
        Me.PwBtFim.ShowMenuButtonTriangle = False
        Me.PwBtFim.Size = New System.Drawing.Size(64, 30)
        Me.PwBtFim.TabIndex = 272
        Me.PwBtFim.TabStop = False
        Me.PwBtFim.Text = "&Fim"
        Me.PwBtFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PwBtFim.TextMargins = "0;0;10;0"
        Me.PwBtFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton3
        '
        Me.PowerButton3.Active = False
        Me.PowerButton3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton3.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.WindowsXP
        Me.PowerButton3.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton3.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton3.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton3.DisabledGradient = True
        Me.PowerButton3.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton3.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3.DownGradient = True
        Me.PowerButton3.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton3.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton3.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PowerButton3.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Popup
        Me.PowerButton3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton3.Gradient = True
        Me.PowerButton3.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton3.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.GrayScale
        Me.PowerButton3.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PowerButton3.ImageMargins = "2;1;0;0"
        Me.PowerButton3.Location = New System.Drawing.Point(184, 0)
        Me.PowerButton3.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Split
        Me.PowerButton3.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton3.MouseInGradient = True
        Me.PowerButton3.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton3.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton3.Name = "PowerButton3"
        Me.PowerButton3.ShowDefaultBorder = False
        Me.PowerButton3.Size = New System.Drawing.Size(592, 30)
        Me.PowerButton3.TabIndex = 365
        Me.PowerButton3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton3.TextMargins = "0;0;18;0"
        Me.PowerButton3.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.Color.Navy
        Me.lblTelefone.Location = New System.Drawing.Point(568, 24)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(56, 16)
        Me.lblTelefone.TabIndex = 295
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTelefone.Visible = False
        '
        'lblCliente
        '
        Me.lblCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.ForeColor = System.Drawing.Color.Navy
        Me.lblCliente.Location = New System.Drawing.Point(568, 8)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(54, 16)
        Me.lblCliente.TabIndex = 294
        Me.lblCliente.Text = "Codigo"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCliente.Visible = False
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.BackColor = System.Drawing.Color.White
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Código", "Código Externo", "Telefone"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(16, 56)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(192, 33)
        Me.cBoxPesquisa.TabIndex = 2
        '
        'chkNaoAceitarPendura
        '
        Me.chkNaoAceitarPendura.ForeColor = System.Drawing.Color.Navy
        Me.chkNaoAceitarPendura.Location = New System.Drawing.Point(632, 8)
        Me.chkNaoAceitarPendura.Name = "chkNaoAceitarPendura"
        Me.chkNaoAceitarPendura.Size = New System.Drawing.Size(88, 16)
        Me.chkNaoAceitarPendura.TabIndex = 293
        Me.chkNaoAceitarPendura.TabStop = False
        Me.chkNaoAceitarPendura.Text = "Nao aceitar Pendura"
        Me.chkNaoAceitarPendura.Visible = False
        '
        'txtValorPendura
        '
        Me.txtValorPendura.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorPendura.BackColor = System.Drawing.Color.IndianRed
        Me.txtValorPendura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValorPendura.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorPendura.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValorPendura.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorPendura.ForeColor = System.Drawing.Color.White
        Me.txtValorPendura.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValorPendura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtValorPendura.Location = New System.Drawing.Point(624, 120)
        Me.txtValorPendura.MaxLength = 8
        Me.txtValorPendura.Name = "txtValorPendura"
        Me.txtValorPendura.ReadOnly = True
        Me.txtValorPendura.Size = New System.Drawing.Size(96, 23)
        Me.txtValorPendura.TabIndex = 291
        Me.txtValorPendura.TabStop = False
        Me.txtValorPendura.Text = "80,00"
        Me.txtValorPendura.Visible = False
        '
        'lblValorPendura
        '
        Me.lblValorPendura.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorPendura.ForeColor = System.Drawing.Color.Navy
        Me.lblValorPendura.Location = New System.Drawing.Point(624, 104)
        Me.lblValorPendura.Name = "lblValorPendura"
        Me.lblValorPendura.Size = New System.Drawing.Size(88, 10)
        Me.lblValorPendura.TabIndex = 292
        Me.lblValorPendura.Text = "Valor Assinada"
        Me.lblValorPendura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblValorPendura.Visible = False
        '
        'txtTotalPermitido
        '
        Me.txtTotalPermitido.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalPermitido.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtTotalPermitido.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTotalPermitido.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalPermitido.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTotalPermitido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalPermitido.ForeColor = System.Drawing.Color.White
        Me.txtTotalPermitido.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTotalPermitido.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtTotalPermitido.Location = New System.Drawing.Point(509, 120)
        Me.txtTotalPermitido.MaxLength = 8
        Me.txtTotalPermitido.Name = "txtTotalPermitido"
        Me.txtTotalPermitido.ReadOnly = True
        Me.txtTotalPermitido.Size = New System.Drawing.Size(96, 23)
        Me.txtTotalPermitido.TabIndex = 6
        Me.txtTotalPermitido.TabStop = False
        Me.txtTotalPermitido.Text = "Sem Limite"
        Me.txtTotalPermitido.Visible = False
        '
        'lblTotalPermitido
        '
        Me.lblTotalPermitido.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPermitido.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalPermitido.Location = New System.Drawing.Point(509, 104)
        Me.lblTotalPermitido.Name = "lblTotalPermitido"
        Me.lblTotalPermitido.Size = New System.Drawing.Size(88, 10)
        Me.lblTotalPermitido.TabIndex = 290
        Me.lblTotalPermitido.Text = "Total Permitido"
        Me.lblTotalPermitido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotalPermitido.Visible = False
        '
        'txtSaldoAtual
        '
        Me.txtSaldoAtual.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldoAtual.BackColor = System.Drawing.Color.IndianRed
        Me.txtSaldoAtual.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtSaldoAtual.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldoAtual.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtSaldoAtual.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoAtual.ForeColor = System.Drawing.Color.White
        Me.txtSaldoAtual.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtSaldoAtual.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtSaldoAtual.Location = New System.Drawing.Point(392, 120)
        Me.txtSaldoAtual.MaxLength = 8
        Me.txtSaldoAtual.Name = "txtSaldoAtual"
        Me.txtSaldoAtual.ReadOnly = True
        Me.txtSaldoAtual.Size = New System.Drawing.Size(96, 23)
        Me.txtSaldoAtual.TabIndex = 5
        Me.txtSaldoAtual.TabStop = False
        Me.txtSaldoAtual.Text = "80,00"
        Me.txtSaldoAtual.Visible = False
        '
        'lbltSaldoAtual
        '
        Me.lbltSaldoAtual.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltSaldoAtual.ForeColor = System.Drawing.Color.Navy
        Me.lbltSaldoAtual.Location = New System.Drawing.Point(392, 104)
        Me.lbltSaldoAtual.Name = "lbltSaldoAtual"
        Me.lbltSaldoAtual.Size = New System.Drawing.Size(96, 10)
        Me.lbltSaldoAtual.TabIndex = 288
        Me.lbltSaldoAtual.Text = "Saldo Atual"
        Me.lbltSaldoAtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbltSaldoAtual.Visible = False
        '
        'txtLimitePendura
        '
        Me.txtLimitePendura.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimitePendura.BackColor = System.Drawing.Color.IndianRed
        Me.txtLimitePendura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtLimitePendura.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimitePendura.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtLimitePendura.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimitePendura.ForeColor = System.Drawing.Color.White
        Me.txtLimitePendura.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtLimitePendura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtLimitePendura.Location = New System.Drawing.Point(280, 120)
        Me.txtLimitePendura.MaxLength = 8
        Me.txtLimitePendura.Name = "txtLimitePendura"
        Me.txtLimitePendura.ReadOnly = True
        Me.txtLimitePendura.Size = New System.Drawing.Size(88, 23)
        Me.txtLimitePendura.TabIndex = 4
        Me.txtLimitePendura.TabStop = False
        Me.txtLimitePendura.Text = "80,00"
        Me.txtLimitePendura.Visible = False
        '
        'lblLimitePendura
        '
        Me.lblLimitePendura.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitePendura.ForeColor = System.Drawing.Color.Navy
        Me.lblLimitePendura.Location = New System.Drawing.Point(280, 104)
        Me.lblLimitePendura.Name = "lblLimitePendura"
        Me.lblLimitePendura.Size = New System.Drawing.Size(56, 10)
        Me.lblLimitePendura.TabIndex = 286
        Me.lblLimitePendura.Text = "Limite"
        Me.lblLimitePendura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLimitePendura.Visible = False
        '
        'txtNome
        '
        Me.txtNome.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.BackColor = System.Drawing.Color.White
        Me.txtNome.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Delicado
        Me.txtNome.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNome.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.txtNome.ForeColor = System.Drawing.Color.Navy
        Me.txtNome.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtNome.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtNome.Location = New System.Drawing.Point(392, 56)
        Me.txtNome.MaxLength = 100
        Me.txtNome.Name = "txtNome"
        Me.txtNome.ReadOnly = True
        Me.txtNome.Size = New System.Drawing.Size(328, 32)
        Me.txtNome.TabIndex = 3
        Me.txtNome.TabStop = False
        Me.txtNome.Text = ""
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomeCliente.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeCliente.Location = New System.Drawing.Point(392, 32)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.Size = New System.Drawing.Size(88, 20)
        Me.lblNomeCliente.TabIndex = 243
        Me.lblNomeCliente.Text = "Nome"
        Me.lblNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBusca
        '
        Me.txtBusca.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBusca.BackColor = System.Drawing.Color.White
        Me.txtBusca.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Delicado
        Me.txtBusca.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtBusca.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.txtBusca.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtBusca.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtBusca.Location = New System.Drawing.Point(232, 56)
        Me.txtBusca.MaxLength = 8
        Me.txtBusca.Name = "txtBusca"
        Me.txtBusca.Size = New System.Drawing.Size(136, 32)
        Me.txtBusca.TabIndex = 1
        Me.txtBusca.Text = ""
        '
        'lblBusca
        '
        Me.lblBusca.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblBusca.ForeColor = System.Drawing.Color.Navy
        Me.lblBusca.Location = New System.Drawing.Point(232, 32)
        Me.lblBusca.Name = "lblBusca"
        Me.lblBusca.Size = New System.Drawing.Size(136, 20)
        Me.lblBusca.TabIndex = 241
        Me.lblBusca.Text = "Código"
        Me.lblBusca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPesquisa
        '
        Me.lblPesquisa.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.lblPesquisa.Location = New System.Drawing.Point(16, 32)
        Me.lblPesquisa.Name = "lblPesquisa"
        Me.lblPesquisa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPesquisa.Size = New System.Drawing.Size(112, 20)
        Me.lblPesquisa.TabIndex = 239
        Me.lblPesquisa.Text = "Buscar por"
        Me.lblPesquisa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PbRodape
        '
        Me.PbRodape.Active = False
        Me.PbRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.WindowsXP
        Me.PbRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbRodape.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Replace
        Me.PbRodape.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbRodape.DisabledGradient = True
        Me.PbRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbRodape.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbRodape.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbRodape.DownGradient = True
        Me.PbRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Popup
        Me.PbRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbRodape.Gradient = True
        Me.PbRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.GrayScale
        Me.PbRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PbRodape.ImageIndex = 0
        Me.PbRodape.ImageMargins = "5;4;5;5"
        Me.PbRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbRodape.Location = New System.Drawing.Point(0, 303)
        Me.PbRodape.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Split
        Me.PbRodape.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbRodape.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4, Me.PowerButtonMenuItem5, Me.PowerButtonMenuItem6})
        Me.PbRodape.MenuSidebar = True
        Me.PbRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbRodape.MouseInGradient = True
        Me.PbRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbRodape.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Replace
        Me.PbRodape.Name = "PbRodape"
        Me.PbRodape.ShowDefaultBorder = False
        Me.PbRodape.Size = New System.Drawing.Size(808, 17)
        Me.PbRodape.TabIndex = 368
        Me.PbRodape.Text = "F2 - Continua   |   F3 - Dividir Assinada   |   F7 - Procura"
        Me.PbRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbRodape.TextMargins = "5;0;0;0"
        Me.PbRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "&Clientes"
        '
        'PowerButtonMenuItem5
        '
        Me.PowerButtonMenuItem5.Index = 1
        Me.PowerButtonMenuItem5.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem6
        '
        Me.PowerButtonMenuItem6.Index = 2
        Me.PowerButtonMenuItem6.Text = "&Produtos"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pbProcura_Cliente_Touch)
        Me.Panel1.Controls.Add(Me.pbDividir_Assinada_Touch)
        Me.Panel1.Controls.Add(Me.PbOK_Touch)
        Me.Panel1.Controls.Add(Me.PbTeclado_Touch)
        Me.Panel1.Controls.Add(Me.PbFim_Touch)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(752, 254)
        Me.Panel1.TabIndex = 0
        '
        'pbProcura_Cliente_Touch
        '
        Me.pbProcura_Cliente_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.WindowsXP
        Me.pbProcura_Cliente_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.pbProcura_Cliente_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbProcura_Cliente_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.pbProcura_Cliente_Touch.CornerStyle = "2;2;2;2"
        Me.pbProcura_Cliente_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbProcura_Cliente_Touch.DisabledFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.pbProcura_Cliente_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbProcura_Cliente_Touch.DisabledGradient = True
        Me.pbProcura_Cliente_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbProcura_Cliente_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbProcura_Cliente_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbProcura_Cliente_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.pbProcura_Cliente_Touch.DownGradient = True
        Me.pbProcura_Cliente_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.pbProcura_Cliente_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.pbProcura_Cliente_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.pbProcura_Cliente_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Popup
        Me.pbProcura_Cliente_Touch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.pbProcura_Cliente_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.pbProcura_Cliente_Touch.Gradient = True
        Me.pbProcura_Cliente_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbProcura_Cliente_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbProcura_Cliente_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pbProcura_Cliente_Touch.ImageMargins = "4;3;6;6"
        Me.pbProcura_Cliente_Touch.Location = New System.Drawing.Point(8, 184)
        Me.pbProcura_Cliente_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbProcura_Cliente_Touch.MouseInFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.pbProcura_Cliente_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbProcura_Cliente_Touch.MouseInGradient = True
        Me.pbProcura_Cliente_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbProcura_Cliente_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbProcura_Cliente_Touch.Name = "pbProcura_Cliente_Touch"
        Me.pbProcura_Cliente_Touch.Size = New System.Drawing.Size(112, 56)
        Me.pbProcura_Cliente_Touch.TabIndex = 1
        Me.pbProcura_Cliente_Touch.Text = "Procura Cliente"
        Me.pbProcura_Cliente_Touch.TextMargins = "0;0;0;0"
        Me.pbProcura_Cliente_Touch.TextWrap = True
        Me.pbProcura_Cliente_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'pbDividir_Assinada_Touch
        '
        Me.pbDividir_Assinada_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.WindowsXP
        Me.pbDividir_Assinada_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.pbDividir_Assinada_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbDividir_Assinada_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.pbDividir_Assinada_Touch.CornerStyle = "2;2;2;2"
        Me.pbDividir_Assinada_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbDividir_Assinada_Touch.DisabledFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.pbDividir_Assinada_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbDividir_Assinada_Touch.DisabledGradient = True
        Me.pbDividir_Assinada_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbDividir_Assinada_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbDividir_Assinada_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbDividir_Assinada_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.pbDividir_Assinada_Touch.DownGradient = True
        Me.pbDividir_Assinada_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.pbDividir_Assinada_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.pbDividir_Assinada_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.pbDividir_Assinada_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Popup
        Me.pbDividir_Assinada_Touch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.pbDividir_Assinada_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.pbDividir_Assinada_Touch.Gradient = True
        Me.pbDividir_Assinada_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbDividir_Assinada_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbDividir_Assinada_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pbDividir_Assinada_Touch.ImageMargins = "4;3;6;6"
        Me.pbDividir_Assinada_Touch.Location = New System.Drawing.Point(144, 184)
        Me.pbDividir_Assinada_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbDividir_Assinada_Touch.MouseInFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.pbDividir_Assinada_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbDividir_Assinada_Touch.MouseInGradient = True
        Me.pbDividir_Assinada_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbDividir_Assinada_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbDividir_Assinada_Touch.Name = "pbDividir_Assinada_Touch"
        Me.pbDividir_Assinada_Touch.Size = New System.Drawing.Size(112, 56)
        Me.pbDividir_Assinada_Touch.TabIndex = 2
        Me.pbDividir_Assinada_Touch.Text = "Dividir Assinada"
        Me.pbDividir_Assinada_Touch.TextMargins = "0;0;0;0"
        Me.pbDividir_Assinada_Touch.TextWrap = True
        Me.pbDividir_Assinada_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbOK_Touch
        '
        Me.PbOK_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.WindowsXP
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
        Me.PbOK_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbOK_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Popup
        Me.PbOK_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbOK_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbOK_Touch.Gradient = True
        Me.PbOK_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbOK_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbOK_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbOK_Touch.ImageMargins = "4;3;6;6"
        Me.PbOK_Touch.Location = New System.Drawing.Point(592, 184)
        Me.PbOK_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbOK_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbOK_Touch.MouseInGradient = True
        Me.PbOK_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbOK_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbOK_Touch.Name = "PbOK_Touch"
        Me.PbOK_Touch.Size = New System.Drawing.Size(64, 56)
        Me.PbOK_Touch.TabIndex = 4
        Me.PbOK_Touch.Text = "Ok"
        Me.PbOK_Touch.TextMargins = "0;0;0;0"
        Me.PbOK_Touch.TextWrap = True
        Me.PbOK_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbTeclado_Touch
        '
        Me.PbTeclado_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.WindowsXP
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
        Me.PbTeclado_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbTeclado_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Popup
        Me.PbTeclado_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbTeclado_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbTeclado_Touch.Gradient = True
        Me.PbTeclado_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTeclado_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTeclado_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbTeclado_Touch.ImageMargins = "4;3;6;6"
        Me.PbTeclado_Touch.Location = New System.Drawing.Point(456, 184)
        Me.PbTeclado_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTeclado_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbTeclado_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbTeclado_Touch.MouseInGradient = True
        Me.PbTeclado_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTeclado_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTeclado_Touch.Name = "PbTeclado_Touch"
        Me.PbTeclado_Touch.Size = New System.Drawing.Size(112, 56)
        Me.PbTeclado_Touch.TabIndex = 3
        Me.PbTeclado_Touch.Text = "Teclado"
        Me.PbTeclado_Touch.TextMargins = "0;0;0;0"
        Me.PbTeclado_Touch.TextWrap = True
        Me.PbTeclado_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbFim_Touch
        '
        Me.PbFim_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.WindowsXP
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
        Me.PbFim_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbFim_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Popup
        Me.PbFim_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbFim_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbFim_Touch.Gradient = True
        Me.PbFim_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbFim_Touch.ImageMargins = "4;3;6;6"
        Me.PbFim_Touch.Location = New System.Drawing.Point(678, 184)
        Me.PbFim_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFim_Touch.MouseInGradient = True
        Me.PbFim_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.Name = "PbFim_Touch"
        Me.PbFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.PbFim_Touch.TabIndex = 5
        Me.PbFim_Touch.Text = "Fim"
        Me.PbFim_Touch.TextMargins = "0;0;0;0"
        Me.PbFim_Touch.TextWrap = True
        Me.PbFim_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkPrePago)
        Me.GroupBox1.Controls.Add(Me.chkFidelidade)
        Me.GroupBox1.Controls.Add(Me.cbLoja)
        Me.GroupBox1.Controls.Add(Me.lblTotalPermitido)
        Me.GroupBox1.Controls.Add(Me.txtSaldoAtual)
        Me.GroupBox1.Controls.Add(Me.lbltSaldoAtual)
        Me.GroupBox1.Controls.Add(Me.txtLimitePendura)
        Me.GroupBox1.Controls.Add(Me.lblLimitePendura)
        Me.GroupBox1.Controls.Add(Me.txtNome)
        Me.GroupBox1.Controls.Add(Me.lblNomeCliente)
        Me.GroupBox1.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox1.Controls.Add(Me.txtBusca)
        Me.GroupBox1.Controls.Add(Me.txtValorPendura)
        Me.GroupBox1.Controls.Add(Me.lblPesquisa)
        Me.GroupBox1.Controls.Add(Me.lblValorPendura)
        Me.GroupBox1.Controls.Add(Me.lblBusca)
        Me.GroupBox1.Controls.Add(Me.txtTotalPermitido)
        Me.GroupBox1.Controls.Add(Me.chkNaoAceitarPendura)
        Me.GroupBox1.Controls.Add(Me.lblTelefone)
        Me.GroupBox1.Controls.Add(Me.lblCliente)
        Me.GroupBox1.Controls.Add(Me.lblLoja)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(736, 160)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Pesquisa"
        '
        'chkPrePago
        '
        Me.chkPrePago.ForeColor = System.Drawing.Color.Navy
        Me.chkPrePago.Location = New System.Drawing.Point(632, 40)
        Me.chkPrePago.Name = "chkPrePago"
        Me.chkPrePago.Size = New System.Drawing.Size(88, 16)
        Me.chkPrePago.TabIndex = 299
        Me.chkPrePago.TabStop = False
        Me.chkPrePago.Text = "Pre Pago"
        Me.chkPrePago.Visible = False
        '
        'chkFidelidade
        '
        Me.chkFidelidade.ForeColor = System.Drawing.Color.Navy
        Me.chkFidelidade.Location = New System.Drawing.Point(632, 24)
        Me.chkFidelidade.Name = "chkFidelidade"
        Me.chkFidelidade.Size = New System.Drawing.Size(88, 16)
        Me.chkFidelidade.TabIndex = 298
        Me.chkFidelidade.TabStop = False
        Me.chkFidelidade.Text = "Fidelidade"
        Me.chkFidelidade.Visible = False
        '
        'cbLoja
        '
        Me.cbLoja.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cbLoja.ForeColor = System.Drawing.Color.Navy
        Me.cbLoja.Location = New System.Drawing.Point(72, 112)
        Me.cbLoja.MaxLength = 4
        Me.cbLoja.Name = "cbLoja"
        Me.cbLoja.Size = New System.Drawing.Size(136, 33)
        Me.cbLoja.TabIndex = 0
        '
        'lblLoja
        '
        Me.lblLoja.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLoja.ForeColor = System.Drawing.Color.Navy
        Me.lblLoja.Location = New System.Drawing.Point(16, 120)
        Me.lblLoja.Name = "lblLoja"
        Me.lblLoja.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLoja.Size = New System.Drawing.Size(72, 20)
        Me.lblLoja.TabIndex = 297
        Me.lblLoja.Text = "Loja :"
        Me.lblLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PbMenuDigitaFidelidade
        '
        Me.PbMenuDigitaFidelidade.Index = 3
        Me.PbMenuDigitaFidelidade.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbMenuDigitaFidelidade.Text = "Digitar &Fidelidade"
        '
        'FRM_Pagamento_Escolha_Cliente
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(770, 320)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PbRodape)
        Me.Controls.Add(Me.PowerButton3)
        Me.Controls.Add(Me.PwBtOperacoes)
        Me.Controls.Add(Me.PwBtFim)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Pagamento_Escolha_Cliente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Cliente ::"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
