Partial Public Class FRM_Controle_Pendura
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Controle_Pendura))
        Me.PwBtOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuPagamento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuPagamentoPorTipo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancela = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuElimina = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProcura = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCreditos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelaCreditos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuBloquearContaAssinada = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuDesbloquearContaAssinada = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelaComCreditosCliente = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelaComCreditosTodos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PwBtFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraSuperior = New Pelvatra.PowerTouch.PowerButton
        Me.txtTotalPermitido = New Controles.TextoNumerico
        Me.lblTotalPermitido = New System.Windows.Forms.Label
        Me.txtTotalPendurado = New Controles.TextoNumerico
        Me.lblTotalPendurado = New System.Windows.Forms.Label
        Me.txtLimite = New Controles.TextoNumerico
        Me.lblLimite = New System.Windows.Forms.Label
        Me.txtCreditos = New Controles.TextoNumerico
        Me.lblCreditos = New System.Windows.Forms.Label
        Me.txtNomeCliente = New Controles.TextoNumerico
        Me.lblNomeCliente = New System.Windows.Forms.Label
        Me.txtCodigo = New Controles.TextoNumerico
        Me.lblCodigo = New System.Windows.Forms.Label
        Me.PbBarraInferior = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem6 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.GroupBoxCliente = New System.Windows.Forms.GroupBox
        Me.chkBloqueado = New DevExpress.XtraEditors.CheckEdit
        Me.txtCodigoExterno = New Controles.TextoNumerico
        Me.lblCodigoExterno = New System.Windows.Forms.Label
        Me.txtTelefone = New Controles.TextoNumerico
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.PwBtImprimir = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuImprimeSelecionadas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeTodas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeListagemGeral = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuListagemPendenciasCliente = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuListagemProdutosCliente = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuListagemProdutosGeral = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtTotalPagamento = New Controles.TextoNumerico
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.HbValorProduto = New Pelvatra.PowerTouch.PowerButton
        Me.HbQtde = New Pelvatra.PowerTouch.PowerButton
        Me.HbProduto = New Pelvatra.PowerTouch.PowerButton
        Me.HbCodigo = New Pelvatra.PowerTouch.PowerButton
        Me.ListaProdutos = New System.Windows.Forms.ListView
        Me.ColunaCodigo = New System.Windows.Forms.ColumnHeader
        Me.ColunaNome = New System.Windows.Forms.ColumnHeader
        Me.ColunaQtde = New System.Windows.Forms.ColumnHeader
        Me.ColunaValorProduto = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.HbData = New Pelvatra.PowerTouch.PowerButton
        Me.HbCupom = New Pelvatra.PowerTouch.PowerButton
        Me.HbValorPendura = New Pelvatra.PowerTouch.PowerButton
        Me.HbCaixa = New Pelvatra.PowerTouch.PowerButton
        Me.ListaPenduras = New System.Windows.Forms.ListView
        Me.ColumnCodigo = New System.Windows.Forms.ColumnHeader
        Me.ColunaDataCaixa = New System.Windows.Forms.ColumnHeader
        Me.ColunaValorPendura = New System.Windows.Forms.ColumnHeader
        Me.ColunaCredito = New System.Windows.Forms.ColumnHeader
        Me.ColunaCaixa = New System.Windows.Forms.ColumnHeader
        Me.lblTotalPagamento = New System.Windows.Forms.Label
        Me.ListaPendurasCopia = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cbLoja = New Stimulsoft.Controls.StiComboBox
        Me.GroupBoxCliente.SuspendLayout()
        CType(Me.chkBloqueado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PwBtOperacoes
        '
        Me.PwBtOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PwBtOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PwBtOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperacoes.DisabledGradient = True
        Me.PwBtOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtOperacoes.DisabledImage = CType(resources.GetObject("PwBtOperacoes.DisabledImage"), System.Drawing.Image)
        Me.PwBtOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperacoes.DownGradient = True
        Me.PwBtOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.PwBtOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PwBtOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PwBtOperacoes.Gradient = True
        Me.PwBtOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtOperacoes.Image = CType(resources.GetObject("PwBtOperacoes.Image"), System.Drawing.Image)
        Me.PwBtOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectRotateHorizontal
        Me.PwBtOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSharpen
        Me.PwBtOperacoes.ImageMargins = "5;1;5;5"
        Me.PwBtOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PwBtOperacoes.Menu = True
        Me.PwBtOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleRegular
        Me.PwBtOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuPagamento, Me.PbMenuPagamentoPorTipo, Me.PbMenuCancela, Me.PbMenuElimina, Me.PbMenuProcura, Me.PbMenuCreditos, Me.PbMenuCancelaCreditos, Me.PbMenuBloquearContaAssinada, Me.PbMenuDesbloquearContaAssinada, Me.PbMenuCancelaComCreditosCliente, Me.PbMenuCancelaComCreditosTodos})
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
        Me.PwBtOperacoes.Text = "&Operações"
        Me.PwBtOperacoes.TextMargins = "0;0;-15;0"
        Me.PwBtOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'PbMenuPagamento
        '
        Me.PbMenuPagamento.Index = 0
        Me.PbMenuPagamento.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuPagamento.Text = "Pagamento"
        '
        'PbMenuPagamentoPorTipo
        '
        Me.PbMenuPagamentoPorTipo.Index = 1
        Me.PbMenuPagamentoPorTipo.Text = "Pagamento por Tipo de Cliente"
        '
        'PbMenuCancela
        '
        Me.PbMenuCancela.Index = 2
        Me.PbMenuCancela.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuCancela.Text = "Cancela"
        '
        'PbMenuElimina
        '
        Me.PbMenuElimina.Index = 3
        Me.PbMenuElimina.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PbMenuElimina.Text = "Elimina"
        '
        'PbMenuProcura
        '
        Me.PbMenuProcura.Index = 4
        Me.PbMenuProcura.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuProcura.Text = "Procura"
        '
        'PbMenuCreditos
        '
        Me.PbMenuCreditos.Index = 5
        Me.PbMenuCreditos.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.PbMenuCreditos.Text = "Créditos"
        '
        'PbMenuCancelaCreditos
        '
        Me.PbMenuCancelaCreditos.Index = 6
        Me.PbMenuCancelaCreditos.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.PbMenuCancelaCreditos.Text = "Cancelar Crédito"
        '
        'PbMenuBloquearContaAssinada
        '
        Me.PbMenuBloquearContaAssinada.Index = 7
        Me.PbMenuBloquearContaAssinada.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.PbMenuBloquearContaAssinada.Text = "Bloquear Conta Assinada do Cliente"
        '
        'PbMenuDesbloquearContaAssinada
        '
        Me.PbMenuDesbloquearContaAssinada.Index = 8
        Me.PbMenuDesbloquearContaAssinada.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.PbMenuDesbloquearContaAssinada.Text = "Desbloquear Conta Assinada do Cliente"
        '
        'PbMenuCancelaComCreditosCliente
        '
        Me.PbMenuCancelaComCreditosCliente.Index = 9
        Me.PbMenuCancelaComCreditosCliente.Text = "Eliminar Contas Assinadas pagas c/ Crédito (Cliente Selecionado)"
        '
        'PbMenuCancelaComCreditosTodos
        '
        Me.PbMenuCancelaComCreditosTodos.Index = 10
        Me.PbMenuCancelaComCreditosTodos.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.PbMenuCancelaComCreditosTodos.Text = "Eliminar Contas Assinadas pagas c/ Crédito (Todos Clientes)"
        '
        'PwBtFim
        '
        Me.PwBtFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwBtFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PwBtFim.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PwBtFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PwBtFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtFim.DisabledGradient = True
        Me.PwBtFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFim.DownGradient = True
        Me.PwBtFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.PwBtFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PwBtFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtFim.ForeColor = System.Drawing.Color.Navy
        Me.PwBtFim.Gradient = True
        Me.PwBtFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtFim.Image = CType(resources.GetObject("PwBtFim.Image"), System.Drawing.Image)
        Me.PwBtFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectRotateHorizontal
        Me.PwBtFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSharpen
        Me.PwBtFim.ImageMargins = "3;0;0;0"
        Me.PwBtFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtFim.Location = New System.Drawing.Point(728, 0)
        Me.PwBtFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtFim.MouseInGradient = True
        Me.PwBtFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwBtFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwBtFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PwBtFim.Name = "PwBtFim"
        Me.PwBtFim.ShowDefaultBorder = False
        Me.PwBtFim.ShowMenuButtonTriangle = False
        Me.PwBtFim.Size = New System.Drawing.Size(66, 30)
        Me.PwBtFim.TabIndex = 272
        Me.PwBtFim.Text = "&Fim"
        Me.PwBtFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PwBtFim.TextMargins = "0;0;10;0"
        Me.PwBtFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'PbBarraSuperior
        '
        Me.PbBarraSuperior.Active = False
        Me.PbBarraSuperior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraSuperior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PbBarraSuperior.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraSuperior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraSuperior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PbBarraSuperior.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraSuperior.DisabledGradient = True
        Me.PbBarraSuperior.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.DownGradient = True
        Me.PbBarraSuperior.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraSuperior.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraSuperior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.PbBarraSuperior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PbBarraSuperior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraSuperior.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PbBarraSuperior.Gradient = True
        Me.PbBarraSuperior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraSuperior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectRotateHorizontal
        Me.PbBarraSuperior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSharpen
        Me.PbBarraSuperior.ImageMargins = "2;1;0;0"
        Me.PbBarraSuperior.Location = New System.Drawing.Point(224, 0)
        Me.PbBarraSuperior.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleRegular
        Me.PbBarraSuperior.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraSuperior.MouseInGradient = True
        Me.PbBarraSuperior.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbBarraSuperior.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbBarraSuperior.Name = "PbBarraSuperior"
        Me.PbBarraSuperior.ShowDefaultBorder = False
        Me.PbBarraSuperior.Size = New System.Drawing.Size(504, 30)
        Me.PbBarraSuperior.TabIndex = 365
        Me.PbBarraSuperior.TabStop = False
        Me.PbBarraSuperior.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbBarraSuperior.TextMargins = "0;0;18;0"
        Me.PbBarraSuperior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'txtTotalPermitido
        '
        Me.txtTotalPermitido.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalPermitido.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtTotalPermitido.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Instalacao
        Me.txtTotalPermitido.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalPermitido.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalPermitido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalPermitido.ForeColor = System.Drawing.Color.White
        Me.txtTotalPermitido.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumericoReal
        Me.txtTotalPermitido.Location = New System.Drawing.Point(448, 88)
        Me.txtTotalPermitido.MaxLength = 8
        Me.txtTotalPermitido.Name = "txtTotalPermitido"
        Me.txtTotalPermitido.ReadOnly = True
        Me.txtTotalPermitido.Size = New System.Drawing.Size(112, 23)
        Me.txtTotalPermitido.TabIndex = 7
        Me.txtTotalPermitido.TabStop = False
        Me.txtTotalPermitido.Text = "Sem Limite"
        Me.txtTotalPermitido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalPermitido
        '
        Me.lblTotalPermitido.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPermitido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalPermitido.Location = New System.Drawing.Point(448, 72)
        Me.lblTotalPermitido.Name = "lblTotalPermitido"
        Me.lblTotalPermitido.Size = New System.Drawing.Size(88, 10)
        Me.lblTotalPermitido.TabIndex = 290
        Me.lblTotalPermitido.Text = "Total Permitido"
        Me.lblTotalPermitido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalPendurado
        '
        Me.txtTotalPendurado.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalPendurado.BackColor = System.Drawing.Color.SandyBrown
        Me.txtTotalPendurado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Instalacao
        Me.txtTotalPendurado.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalPendurado.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalPendurado.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalPendurado.ForeColor = System.Drawing.Color.White
        Me.txtTotalPendurado.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumericoReal
        Me.txtTotalPendurado.Location = New System.Drawing.Point(608, 88)
        Me.txtTotalPendurado.MaxLength = 8
        Me.txtTotalPendurado.Name = "txtTotalPendurado"
        Me.txtTotalPendurado.ReadOnly = True
        Me.txtTotalPendurado.Size = New System.Drawing.Size(112, 23)
        Me.txtTotalPendurado.TabIndex = 8
        Me.txtTotalPendurado.TabStop = False
        Me.txtTotalPendurado.Text = "80,00"
        Me.txtTotalPendurado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalPendurado
        '
        Me.lblTotalPendurado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPendurado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalPendurado.Location = New System.Drawing.Point(608, 72)
        Me.lblTotalPendurado.Name = "lblTotalPendurado"
        Me.lblTotalPendurado.Size = New System.Drawing.Size(96, 10)
        Me.lblTotalPendurado.TabIndex = 288
        Me.lblTotalPendurado.Text = "Total Pendurado"
        Me.lblTotalPendurado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLimite
        '
        Me.txtLimite.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite.BackColor = System.Drawing.Color.SandyBrown
        Me.txtLimite.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Instalacao
        Me.txtLimite.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtLimite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite.ForeColor = System.Drawing.Color.White
        Me.txtLimite.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumericoReal
        Me.txtLimite.Location = New System.Drawing.Point(304, 88)
        Me.txtLimite.MaxLength = 8
        Me.txtLimite.Name = "txtLimite"
        Me.txtLimite.ReadOnly = True
        Me.txtLimite.Size = New System.Drawing.Size(112, 23)
        Me.txtLimite.TabIndex = 6
        Me.txtLimite.TabStop = False
        Me.txtLimite.Text = "80,00"
        Me.txtLimite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLimite
        '
        Me.lblLimite.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimite.Location = New System.Drawing.Point(304, 72)
        Me.lblLimite.Name = "lblLimite"
        Me.lblLimite.Size = New System.Drawing.Size(56, 10)
        Me.lblLimite.TabIndex = 286
        Me.lblLimite.Text = "Limite"
        Me.lblLimite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCreditos
        '
        Me.txtCreditos.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCreditos.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtCreditos.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Instalacao
        Me.txtCreditos.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCreditos.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCreditos.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditos.ForeColor = System.Drawing.Color.White
        Me.txtCreditos.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumericoReal
        Me.txtCreditos.Location = New System.Drawing.Point(160, 88)
        Me.txtCreditos.MaxLength = 8
        Me.txtCreditos.Name = "txtCreditos"
        Me.txtCreditos.ReadOnly = True
        Me.txtCreditos.Size = New System.Drawing.Size(112, 23)
        Me.txtCreditos.TabIndex = 5
        Me.txtCreditos.TabStop = False
        Me.txtCreditos.Text = "80,00"
        Me.txtCreditos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCreditos
        '
        Me.lblCreditos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditos.Location = New System.Drawing.Point(160, 72)
        Me.lblCreditos.Name = "lblCreditos"
        Me.lblCreditos.Size = New System.Drawing.Size(80, 10)
        Me.lblCreditos.TabIndex = 282
        Me.lblCreditos.Text = "Créditos"
        Me.lblCreditos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeCliente
        '
        Me.txtNomeCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.BackColor = System.Drawing.Color.White
        Me.txtNomeCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtNomeCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNomeCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.TextoEsquerda
        Me.txtNomeCliente.Location = New System.Drawing.Point(448, 40)
        Me.txtNomeCliente.MaxLength = 100
        Me.txtNomeCliente.Name = "txtNomeCliente"
        Me.txtNomeCliente.ReadOnly = True
        Me.txtNomeCliente.Size = New System.Drawing.Size(208, 23)
        Me.txtNomeCliente.TabIndex = 3
        Me.txtNomeCliente.TabStop = False
        Me.txtNomeCliente.Text = "CLIENTE EXEMPLO"
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeCliente.Location = New System.Drawing.Point(448, 24)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.Size = New System.Drawing.Size(56, 12)
        Me.lblNomeCliente.TabIndex = 243
        Me.lblNomeCliente.Text = "Nome"
        Me.lblNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigo
        '
        Me.txtCodigo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtCodigo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigo.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumericoSemDecimal
        Me.txtCodigo.Location = New System.Drawing.Point(160, 40)
        Me.txtCodigo.MaxLength = 8
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(112, 23)
        Me.txtCodigo.TabIndex = 1
        Me.txtCodigo.Text = "12"
        '
        'lblCodigo
        '
        Me.lblCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigo.Location = New System.Drawing.Point(160, 24)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(85, 12)
        Me.lblCodigo.TabIndex = 241
        Me.lblCodigo.Text = "Código"
        Me.lblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PbBarraInferior
        '
        Me.PbBarraInferior.Active = False
        Me.PbBarraInferior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraInferior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PbBarraInferior.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraInferior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraInferior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PbBarraInferior.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PbBarraInferior.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraInferior.DisabledGradient = True
        Me.PbBarraInferior.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraInferior.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraInferior.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraInferior.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraInferior.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraInferior.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraInferior.DownGradient = True
        Me.PbBarraInferior.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraInferior.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraInferior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.PbBarraInferior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PbBarraInferior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraInferior.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraInferior.Gradient = True
        Me.PbBarraInferior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraInferior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraInferior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraInferior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectRotateHorizontal
        Me.PbBarraInferior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSharpen
        Me.PbBarraInferior.ImageIndex = 0
        Me.PbBarraInferior.ImageMargins = "5;4;5;5"
        Me.PbBarraInferior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraInferior.Location = New System.Drawing.Point(0, 551)
        Me.PbBarraInferior.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleRegular
        Me.PbBarraInferior.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraInferior.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4, Me.PowerButtonMenuItem5, Me.PowerButtonMenuItem6})
        Me.PbBarraInferior.MenuSidebar = True
        Me.PbBarraInferior.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraInferior.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraInferior.MouseInGradient = True
        Me.PbBarraInferior.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraInferior.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraInferior.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PbBarraInferior.Name = "PbBarraInferior"
        Me.PbBarraInferior.ShowDefaultBorder = False
        Me.PbBarraInferior.Size = New System.Drawing.Size(832, 17)
        Me.PbBarraInferior.TabIndex = 368
        Me.PbBarraInferior.TabStop = False
        Me.PbBarraInferior.Text = "  F2 - Pagamento   |   F3 - Cancela   |   F4 - Elimina   |   F5 - Procura   |   F6" & _
            " - Imprime Selecionada   |   F11 - Crédito   |   F12 - Cancela Crédito"
        Me.PbBarraInferior.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraInferior.TextMargins = "5;0;0;0"
        Me.PbBarraInferior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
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
        'GroupBoxCliente
        '
        Me.GroupBoxCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxCliente.Controls.Add(Me.cbLoja)
        Me.GroupBoxCliente.Controls.Add(Me.chkBloqueado)
        Me.GroupBoxCliente.Controls.Add(Me.txtCodigoExterno)
        Me.GroupBoxCliente.Controls.Add(Me.lblCodigoExterno)
        Me.GroupBoxCliente.Controls.Add(Me.txtTelefone)
        Me.GroupBoxCliente.Controls.Add(Me.lblTelefone)
        Me.GroupBoxCliente.Controls.Add(Me.txtNomeCliente)
        Me.GroupBoxCliente.Controls.Add(Me.lblNomeCliente)
        Me.GroupBoxCliente.Controls.Add(Me.txtCodigo)
        Me.GroupBoxCliente.Controls.Add(Me.lblCodigo)
        Me.GroupBoxCliente.Controls.Add(Me.txtCreditos)
        Me.GroupBoxCliente.Controls.Add(Me.lblCreditos)
        Me.GroupBoxCliente.Controls.Add(Me.lblTotalPendurado)
        Me.GroupBoxCliente.Controls.Add(Me.txtTotalPendurado)
        Me.GroupBoxCliente.Controls.Add(Me.lblLimite)
        Me.GroupBoxCliente.Controls.Add(Me.txtLimite)
        Me.GroupBoxCliente.Controls.Add(Me.txtTotalPermitido)
        Me.GroupBoxCliente.Controls.Add(Me.lblTotalPermitido)
        Me.GroupBoxCliente.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBoxCliente.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxCliente.Name = "GroupBoxCliente"
        Me.GroupBoxCliente.Size = New System.Drawing.Size(757, 128)
        Me.GroupBoxCliente.TabIndex = 0
        Me.GroupBoxCliente.TabStop = False
        Me.GroupBoxCliente.Text = " Cliente"
        '
        'chkBloqueado
        '
        Me.chkBloqueado.Location = New System.Drawing.Point(16, 88)
        Me.chkBloqueado.Name = "chkBloqueado"
        Me.chkBloqueado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado.Properties.Appearance.Options.UseFont = True
        Me.chkBloqueado.Properties.Appearance.Options.UseForeColor = True
        Me.chkBloqueado.Properties.Caption = "Bloqueado"
        Me.chkBloqueado.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkBloqueado.Properties.ReadOnly = True
        Me.chkBloqueado.Size = New System.Drawing.Size(104, 22)
        Me.chkBloqueado.TabIndex = 4
        Me.chkBloqueado.TabStop = False
        Me.chkBloqueado.ToolTip = "Indica se os cartões terão consumação mínima."
        Me.chkBloqueado.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtCodigoExterno
        '
        Me.txtCodigoExterno.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoExterno.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtCodigoExterno.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoExterno.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCodigoExterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoExterno.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoExterno.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumericoSemDecimal
        Me.txtCodigoExterno.Location = New System.Drawing.Point(304, 40)
        Me.txtCodigoExterno.MaxLength = 8
        Me.txtCodigoExterno.Name = "txtCodigoExterno"
        Me.txtCodigoExterno.Size = New System.Drawing.Size(112, 23)
        Me.txtCodigoExterno.TabIndex = 2
        Me.txtCodigoExterno.Text = "12346"
        '
        'lblCodigoExterno
        '
        Me.lblCodigoExterno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoExterno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoExterno.Location = New System.Drawing.Point(304, 24)
        Me.lblCodigoExterno.Name = "lblCodigoExterno"
        Me.lblCodigoExterno.Size = New System.Drawing.Size(85, 12)
        Me.lblCodigoExterno.TabIndex = 247
        Me.lblCodigoExterno.Text = "Código Externo"
        Me.lblCodigoExterno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumericoSemDecimal
        Me.txtTelefone.Location = New System.Drawing.Point(16, 40)
        Me.txtTelefone.MaxLength = 8
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(112, 23)
        Me.txtTelefone.TabIndex = 0
        Me.txtTelefone.Text = "5550123"
        '
        'lblTelefone
        '
        Me.lblTelefone.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(16, 24)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(85, 12)
        Me.lblTelefone.TabIndex = 245
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PwBtImprimir
        '
        Me.PwBtImprimir.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PwBtImprimir.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtImprimir.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtImprimir.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PwBtImprimir.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtImprimir.DisabledGradient = True
        Me.PwBtImprimir.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtImprimir.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtImprimir.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtImprimir.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtImprimir.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtImprimir.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtImprimir.DownGradient = True
        Me.PwBtImprimir.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtImprimir.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtImprimir.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.PwBtImprimir.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PwBtImprimir.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtImprimir.ForeColor = System.Drawing.Color.Navy
        Me.PwBtImprimir.Gradient = True
        Me.PwBtImprimir.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtImprimir.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtImprimir.Image = CType(resources.GetObject("PwBtImprimir.Image"), System.Drawing.Image)
        Me.PwBtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtImprimir.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectRotateHorizontal
        Me.PwBtImprimir.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSharpen
        Me.PwBtImprimir.ImageMargins = "4;3;5;5"
        Me.PwBtImprimir.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtImprimir.Location = New System.Drawing.Point(120, 0)
        Me.PwBtImprimir.Menu = True
        Me.PwBtImprimir.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleRegular
        Me.PwBtImprimir.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtImprimir.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtImprimir.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprimeSelecionadas, Me.PbMenuImprimeTodas, Me.PbMenuImprimeListagemGeral, Me.PbMenuListagemPendenciasCliente, Me.PbMenuListagemProdutosCliente, Me.PbMenuListagemProdutosGeral})
        Me.PwBtImprimir.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwBtImprimir.MenuSidebar = True
        Me.PwBtImprimir.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtImprimir.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtImprimir.MouseInGradient = True
        Me.PwBtImprimir.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwBtImprimir.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwBtImprimir.Name = "PwBtImprimir"
        Me.PwBtImprimir.ShowDefaultBorder = False
        Me.PwBtImprimir.Size = New System.Drawing.Size(104, 30)
        Me.PwBtImprimir.TabIndex = 371
        Me.PwBtImprimir.Text = "&Imprimir"
        Me.PwBtImprimir.TextMargins = "0;0;-15;0"
        Me.PwBtImprimir.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'PbMenuImprimeSelecionadas
        '
        Me.PbMenuImprimeSelecionadas.Index = 0
        Me.PbMenuImprimeSelecionadas.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuImprimeSelecionadas.Text = "Conta(s) Selecionada(s)"
        '
        'PbMenuImprimeTodas
        '
        Me.PbMenuImprimeTodas.Index = 1
        Me.PbMenuImprimeTodas.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuImprimeTodas.Text = "Todas Contas"
        '
        'PbMenuImprimeListagemGeral
        '
        Me.PbMenuImprimeListagemGeral.Index = 2
        Me.PbMenuImprimeListagemGeral.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuImprimeListagemGeral.Text = "Listagem Geral de Penduras"
        '
        'PbMenuListagemPendenciasCliente
        '
        Me.PbMenuListagemPendenciasCliente.Index = 3
        Me.PbMenuListagemPendenciasCliente.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuListagemPendenciasCliente.Text = "Listagem das Pendências do Cliente"
        '
        'PbMenuListagemProdutosCliente
        '
        Me.PbMenuListagemProdutosCliente.Index = 4
        Me.PbMenuListagemProdutosCliente.Text = "Listagem Total de Produtos do Cliente"
        '
        'PbMenuListagemProdutosGeral
        '
        Me.PbMenuListagemProdutosGeral.Index = 5
        Me.PbMenuListagemProdutosGeral.Text = "Listagem Total de Produtos de Todos os Clientes"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtTotalPagamento)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.lblTotalPagamento)
        Me.Panel2.Controls.Add(Me.ListaPendurasCopia)
        Me.Panel2.Controls.Add(Me.GroupBoxCliente)
        Me.Panel2.Location = New System.Drawing.Point(8, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(776, 504)
        Me.Panel2.TabIndex = 0
        '
        'txtTotalPagamento
        '
        Me.txtTotalPagamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotalPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalPagamento.BackColor = System.Drawing.Color.SandyBrown
        Me.txtTotalPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Instalacao
        Me.txtTotalPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalPagamento.ForeColor = System.Drawing.Color.White
        Me.txtTotalPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumericoReal
        Me.txtTotalPagamento.Location = New System.Drawing.Point(240, 470)
        Me.txtTotalPagamento.MaxLength = 8
        Me.txtTotalPagamento.Name = "txtTotalPagamento"
        Me.txtTotalPagamento.ReadOnly = True
        Me.txtTotalPagamento.Size = New System.Drawing.Size(128, 23)
        Me.txtTotalPagamento.TabIndex = 412
        Me.txtTotalPagamento.TabStop = False
        Me.txtTotalPagamento.Text = "80,00"
        Me.txtTotalPagamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.HbValorProduto)
        Me.GroupBox2.Controls.Add(Me.HbQtde)
        Me.GroupBox2.Controls.Add(Me.HbProduto)
        Me.GroupBox2.Controls.Add(Me.HbCodigo)
        Me.GroupBox2.Controls.Add(Me.ListaProdutos)
        Me.GroupBox2.Location = New System.Drawing.Point(376, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(391, 350)
        Me.GroupBox2.TabIndex = 411
        Me.GroupBox2.TabStop = False
        '
        'HbValorProduto
        '
        Me.HbValorProduto.Active = False
        Me.HbValorProduto.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.HbValorProduto.BackColor = System.Drawing.SystemColors.Control
        Me.HbValorProduto.Bevel = 0
        Me.HbValorProduto.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.HbValorProduto.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbValorProduto.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbValorProduto.CornerRoundingLevel = "0;0;0;0"
        Me.HbValorProduto.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HbValorProduto.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbValorProduto.DisabledGradient = True
        Me.HbValorProduto.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbValorProduto.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbValorProduto.DownGradient = True
        Me.HbValorProduto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbValorProduto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbValorProduto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.HbValorProduto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.HbValorProduto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HbValorProduto.ForeColor = System.Drawing.Color.White
        Me.HbValorProduto.Gradient = True
        Me.HbValorProduto.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.HbValorProduto.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbValorProduto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.HbValorProduto.Location = New System.Drawing.Point(299, 7)
        Me.HbValorProduto.Menu = True
        Me.HbValorProduto.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleRegular
        Me.HbValorProduto.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.HbValorProduto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbValorProduto.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbValorProduto.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbValorProduto.MouseInGradient = True
        Me.HbValorProduto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbValorProduto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbValorProduto.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbValorProduto.Name = "HbValorProduto"
        Me.HbValorProduto.ShowDefaultBorder = False
        Me.HbValorProduto.ShowMenuButtonTriangle = False
        Me.HbValorProduto.Size = New System.Drawing.Size(90, 21)
        Me.HbValorProduto.TabIndex = 407
        Me.HbValorProduto.TabStop = False
        Me.HbValorProduto.Text = "Valor"
        Me.HbValorProduto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.HbValorProduto.TextMargins = "0;0;20;0"
        Me.HbValorProduto.TextWrap = True
        Me.HbValorProduto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'HbQtde
        '
        Me.HbQtde.Active = False
        Me.HbQtde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.HbQtde.BackColor = System.Drawing.SystemColors.Control
        Me.HbQtde.Bevel = 0
        Me.HbQtde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.HbQtde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbQtde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbQtde.CornerRoundingLevel = "0;0;0;0"
        Me.HbQtde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HbQtde.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbQtde.DisabledGradient = True
        Me.HbQtde.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbQtde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbQtde.DownGradient = True
        Me.HbQtde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbQtde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbQtde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.HbQtde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.HbQtde.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HbQtde.ForeColor = System.Drawing.Color.White
        Me.HbQtde.Gradient = True
        Me.HbQtde.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.HbQtde.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbQtde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.HbQtde.Location = New System.Drawing.Point(228, 7)
        Me.HbQtde.Menu = True
        Me.HbQtde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleRegular
        Me.HbQtde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.HbQtde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbQtde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbQtde.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbQtde.MouseInGradient = True
        Me.HbQtde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbQtde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbQtde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbQtde.Name = "HbQtde"
        Me.HbQtde.ShowDefaultBorder = False
        Me.HbQtde.ShowMenuButtonTriangle = False
        Me.HbQtde.Size = New System.Drawing.Size(71, 21)
        Me.HbQtde.TabIndex = 406
        Me.HbQtde.TabStop = False
        Me.HbQtde.Text = "Qtde"
        Me.HbQtde.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.HbQtde.TextMargins = "0;0;4;0"
        Me.HbQtde.TextWrap = True
        Me.HbQtde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'HbProduto
        '
        Me.HbProduto.Active = False
        Me.HbProduto.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.HbProduto.BackColor = System.Drawing.SystemColors.Control
        Me.HbProduto.Bevel = 0
        Me.HbProduto.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.HbProduto.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbProduto.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbProduto.CornerRoundingLevel = "0;0;0;0"
        Me.HbProduto.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HbProduto.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbProduto.DisabledGradient = True
        Me.HbProduto.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbProduto.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbProduto.DownGradient = True
        Me.HbProduto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbProduto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbProduto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.HbProduto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.HbProduto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HbProduto.ForeColor = System.Drawing.Color.White
        Me.HbProduto.Gradient = True
        Me.HbProduto.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.HbProduto.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbProduto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.HbProduto.Location = New System.Drawing.Point(72, 7)
        Me.HbProduto.Menu = True
        Me.HbProduto.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleRegular
        Me.HbProduto.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.HbProduto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbProduto.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbProduto.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbProduto.MouseInGradient = True
        Me.HbProduto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbProduto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbProduto.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbProduto.Name = "HbProduto"
        Me.HbProduto.ShowDefaultBorder = False
        Me.HbProduto.ShowMenuButtonTriangle = False
        Me.HbProduto.Size = New System.Drawing.Size(156, 21)
        Me.HbProduto.TabIndex = 405
        Me.HbProduto.TabStop = False
        Me.HbProduto.Text = "Produto"
        Me.HbProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HbProduto.TextMargins = "2;0;0;0"
        Me.HbProduto.TextWrap = True
        Me.HbProduto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'HbCodigo
        '
        Me.HbCodigo.Active = False
        Me.HbCodigo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.HbCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.HbCodigo.Bevel = 0
        Me.HbCodigo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.HbCodigo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbCodigo.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbCodigo.CornerRoundingLevel = "0;0;0;0"
        Me.HbCodigo.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HbCodigo.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbCodigo.DisabledGradient = True
        Me.HbCodigo.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbCodigo.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbCodigo.DownGradient = True
        Me.HbCodigo.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCodigo.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCodigo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.HbCodigo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.HbCodigo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HbCodigo.ForeColor = System.Drawing.Color.White
        Me.HbCodigo.Gradient = True
        Me.HbCodigo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.HbCodigo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCodigo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.HbCodigo.Location = New System.Drawing.Point(1, 7)
        Me.HbCodigo.Menu = True
        Me.HbCodigo.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleRegular
        Me.HbCodigo.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.HbCodigo.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbCodigo.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbCodigo.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbCodigo.MouseInGradient = True
        Me.HbCodigo.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCodigo.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCodigo.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbCodigo.Name = "HbCodigo"
        Me.HbCodigo.ShowDefaultBorder = False
        Me.HbCodigo.ShowMenuButtonTriangle = False
        Me.HbCodigo.Size = New System.Drawing.Size(71, 21)
        Me.HbCodigo.TabIndex = 399
        Me.HbCodigo.TabStop = False
        Me.HbCodigo.Text = "Código"
        Me.HbCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HbCodigo.TextMargins = "0;0;0;0"
        Me.HbCodigo.TextWrap = True
        Me.HbCodigo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'ListaProdutos
        '
        Me.ListaProdutos.AllowColumnReorder = True
        Me.ListaProdutos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaProdutos.AutoArrange = False
        Me.ListaProdutos.BackColor = System.Drawing.Color.LightCyan
        Me.ListaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaProdutos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColunaCodigo, Me.ColunaNome, Me.ColunaQtde, Me.ColunaValorProduto})
        Me.ListaProdutos.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaProdutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListaProdutos.FullRowSelect = True
        Me.ListaProdutos.GridLines = True
        Me.ListaProdutos.HideSelection = False
        Me.ListaProdutos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaProdutos.Location = New System.Drawing.Point(1, 10)
        Me.ListaProdutos.MultiSelect = False
        Me.ListaProdutos.Name = "ListaProdutos"
        Me.ListaProdutos.Size = New System.Drawing.Size(388, 338)
        Me.ListaProdutos.TabIndex = 1
        Me.ListaProdutos.View = System.Windows.Forms.View.Details
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.Text = "Código"
        Me.ColunaCodigo.Width = 70
        '
        'ColunaNome
        '
        Me.ColunaNome.Text = "Produto"
        Me.ColunaNome.Width = 155
        '
        'ColunaQtde
        '
        Me.ColunaQtde.Text = "Qtde"
        Me.ColunaQtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaQtde.Width = 70
        '
        'ColunaValorProduto
        '
        Me.ColunaValorProduto.Text = "Valor"
        Me.ColunaValorProduto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValorProduto.Width = 70
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PowerButton1)
        Me.GroupBox1.Controls.Add(Me.HbData)
        Me.GroupBox1.Controls.Add(Me.HbCupom)
        Me.GroupBox1.Controls.Add(Me.HbValorPendura)
        Me.GroupBox1.Controls.Add(Me.HbCaixa)
        Me.GroupBox1.Controls.Add(Me.ListaPenduras)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(362, 317)
        Me.GroupBox1.TabIndex = 410
        Me.GroupBox1.TabStop = False
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.Bevel = 0
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PowerButton1.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PowerButton1.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton1.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1.ForeColor = System.Drawing.Color.White
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton1.Location = New System.Drawing.Point(262, 7)
        Me.PowerButton1.Menu = True
        Me.PowerButton1.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleRegular
        Me.PowerButton1.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(35, 21)
        Me.PowerButton1.TabIndex = 409
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.Text = "Cr."
        Me.PowerButton1.TextMargins = "0;0;0;0"
        Me.PowerButton1.TextWrap = True
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'HbData
        '
        Me.HbData.Active = False
        Me.HbData.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.HbData.BackColor = System.Drawing.SystemColors.Control
        Me.HbData.Bevel = 0
        Me.HbData.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.HbData.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbData.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbData.CornerRoundingLevel = "0;0;0;0"
        Me.HbData.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HbData.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbData.DisabledGradient = True
        Me.HbData.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbData.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbData.DownGradient = True
        Me.HbData.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbData.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbData.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.HbData.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.HbData.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HbData.ForeColor = System.Drawing.Color.White
        Me.HbData.Gradient = True
        Me.HbData.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.HbData.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbData.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.HbData.Location = New System.Drawing.Point(83, 7)
        Me.HbData.Menu = True
        Me.HbData.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleRegular
        Me.HbData.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.HbData.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbData.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbData.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbData.MouseInGradient = True
        Me.HbData.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbData.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbData.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbData.Name = "HbData"
        Me.HbData.ShowDefaultBorder = False
        Me.HbData.ShowMenuButtonTriangle = False
        Me.HbData.Size = New System.Drawing.Size(93, 21)
        Me.HbData.TabIndex = 402
        Me.HbData.TabStop = False
        Me.HbData.Text = "Data"
        Me.HbData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HbData.TextMargins = "2;0;0;0"
        Me.HbData.TextWrap = True
        Me.HbData.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'HbCupom
        '
        Me.HbCupom.Active = False
        Me.HbCupom.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.HbCupom.BackColor = System.Drawing.SystemColors.Control
        Me.HbCupom.Bevel = 0
        Me.HbCupom.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.HbCupom.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbCupom.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbCupom.CornerRoundingLevel = "0;0;0;0"
        Me.HbCupom.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HbCupom.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbCupom.DisabledGradient = True
        Me.HbCupom.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbCupom.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbCupom.DownGradient = True
        Me.HbCupom.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCupom.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCupom.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.HbCupom.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.HbCupom.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HbCupom.ForeColor = System.Drawing.Color.White
        Me.HbCupom.Gradient = True
        Me.HbCupom.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.HbCupom.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCupom.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.HbCupom.Location = New System.Drawing.Point(1, 7)
        Me.HbCupom.Menu = True
        Me.HbCupom.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleRegular
        Me.HbCupom.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.HbCupom.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbCupom.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbCupom.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbCupom.MouseInGradient = True
        Me.HbCupom.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCupom.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCupom.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbCupom.Name = "HbCupom"
        Me.HbCupom.ShowDefaultBorder = False
        Me.HbCupom.ShowMenuButtonTriangle = False
        Me.HbCupom.Size = New System.Drawing.Size(82, 21)
        Me.HbCupom.TabIndex = 397
        Me.HbCupom.TabStop = False
        Me.HbCupom.Text = "Cupom"
        Me.HbCupom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HbCupom.TextMargins = "0;0;0;0"
        Me.HbCupom.TextWrap = True
        Me.HbCupom.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'HbValorPendura
        '
        Me.HbValorPendura.Active = False
        Me.HbValorPendura.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.HbValorPendura.BackColor = System.Drawing.SystemColors.Control
        Me.HbValorPendura.Bevel = 0
        Me.HbValorPendura.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.HbValorPendura.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbValorPendura.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbValorPendura.CornerRoundingLevel = "0;0;0;0"
        Me.HbValorPendura.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HbValorPendura.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbValorPendura.DisabledGradient = True
        Me.HbValorPendura.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbValorPendura.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbValorPendura.DownGradient = True
        Me.HbValorPendura.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbValorPendura.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbValorPendura.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.HbValorPendura.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.HbValorPendura.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HbValorPendura.ForeColor = System.Drawing.Color.White
        Me.HbValorPendura.Gradient = True
        Me.HbValorPendura.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.HbValorPendura.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbValorPendura.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.HbValorPendura.Location = New System.Drawing.Point(176, 7)
        Me.HbValorPendura.Menu = True
        Me.HbValorPendura.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleRegular
        Me.HbValorPendura.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.HbValorPendura.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbValorPendura.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbValorPendura.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbValorPendura.MouseInGradient = True
        Me.HbValorPendura.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbValorPendura.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbValorPendura.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbValorPendura.Name = "HbValorPendura"
        Me.HbValorPendura.ShowDefaultBorder = False
        Me.HbValorPendura.ShowMenuButtonTriangle = False
        Me.HbValorPendura.Size = New System.Drawing.Size(86, 21)
        Me.HbValorPendura.TabIndex = 403
        Me.HbValorPendura.TabStop = False
        Me.HbValorPendura.Text = "Valor"
        Me.HbValorPendura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.HbValorPendura.TextMargins = "0;0;4;0"
        Me.HbValorPendura.TextWrap = True
        Me.HbValorPendura.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'HbCaixa
        '
        Me.HbCaixa.Active = False
        Me.HbCaixa.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.HbCaixa.BackColor = System.Drawing.SystemColors.Control
        Me.HbCaixa.Bevel = 0
        Me.HbCaixa.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.HbCaixa.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbCaixa.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbCaixa.CornerRoundingLevel = "0;0;0;0"
        Me.HbCaixa.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HbCaixa.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbCaixa.DisabledGradient = True
        Me.HbCaixa.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbCaixa.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbCaixa.DownGradient = True
        Me.HbCaixa.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCaixa.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCaixa.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInner
        Me.HbCaixa.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.HbCaixa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HbCaixa.ForeColor = System.Drawing.Color.White
        Me.HbCaixa.Gradient = True
        Me.HbCaixa.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.HbCaixa.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCaixa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.HbCaixa.Location = New System.Drawing.Point(297, 7)
        Me.HbCaixa.Menu = True
        Me.HbCaixa.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleRegular
        Me.HbCaixa.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.HbCaixa.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HbCaixa.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.HbCaixa.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HbCaixa.MouseInGradient = True
        Me.HbCaixa.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCaixa.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.HbCaixa.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.HbCaixa.Name = "HbCaixa"
        Me.HbCaixa.ShowDefaultBorder = False
        Me.HbCaixa.ShowMenuButtonTriangle = False
        Me.HbCaixa.Size = New System.Drawing.Size(64, 21)
        Me.HbCaixa.TabIndex = 404
        Me.HbCaixa.TabStop = False
        Me.HbCaixa.Text = "Caixa"
        Me.HbCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.HbCaixa.TextMargins = "0;0;20;0"
        Me.HbCaixa.TextWrap = True
        Me.HbCaixa.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'ListaPenduras
        '
        Me.ListaPenduras.AllowColumnReorder = True
        Me.ListaPenduras.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaPenduras.AutoArrange = False
        Me.ListaPenduras.BackColor = System.Drawing.Color.LightCyan
        Me.ListaPenduras.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaPenduras.CheckBoxes = True
        Me.ListaPenduras.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnCodigo, Me.ColunaDataCaixa, Me.ColunaValorPendura, Me.ColunaCredito, Me.ColunaCaixa})
        Me.ListaPenduras.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaPenduras.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListaPenduras.FullRowSelect = True
        Me.ListaPenduras.GridLines = True
        Me.ListaPenduras.HideSelection = False
        Me.ListaPenduras.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaPenduras.Location = New System.Drawing.Point(1, 10)
        Me.ListaPenduras.Name = "ListaPenduras"
        Me.ListaPenduras.Size = New System.Drawing.Size(359, 305)
        Me.ListaPenduras.TabIndex = 0
        Me.ListaPenduras.View = System.Windows.Forms.View.Details
        '
        'ColumnCodigo
        '
        Me.ColumnCodigo.Text = "Nº Cupom"
        Me.ColumnCodigo.Width = 80
        '
        'ColunaDataCaixa
        '
        Me.ColunaDataCaixa.Text = "Data"
        Me.ColunaDataCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColunaDataCaixa.Width = 92
        '
        'ColunaValorPendura
        '
        Me.ColunaValorPendura.Text = "Valor"
        Me.ColunaValorPendura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValorPendura.Width = 85
        '
        'ColunaCredito
        '
        Me.ColunaCredito.Text = "Cr."
        Me.ColunaCredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColunaCredito.Width = 34
        '
        'ColunaCaixa
        '
        Me.ColunaCaixa.Text = "Caixa"
        Me.ColunaCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaCaixa.Width = 45
        '
        'lblTotalPagamento
        '
        Me.lblTotalPagamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotalPagamento.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalPagamento.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPagamento.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalPagamento.Location = New System.Drawing.Point(111, 469)
        Me.lblTotalPagamento.Name = "lblTotalPagamento"
        Me.lblTotalPagamento.Size = New System.Drawing.Size(240, 23)
        Me.lblTotalPagamento.TabIndex = 400
        Me.lblTotalPagamento.Text = "Total Pagamento:"
        Me.lblTotalPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListaPendurasCopia
        '
        Me.ListaPendurasCopia.AllowColumnReorder = True
        Me.ListaPendurasCopia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListaPendurasCopia.BackColor = System.Drawing.SystemColors.Info
        Me.ListaPendurasCopia.CheckBoxes = True
        Me.ListaPendurasCopia.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListaPendurasCopia.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaPendurasCopia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListaPendurasCopia.FullRowSelect = True
        Me.ListaPendurasCopia.GridLines = True
        Me.ListaPendurasCopia.HideSelection = False
        Me.ListaPendurasCopia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaPendurasCopia.Location = New System.Drawing.Point(392, 349)
        Me.ListaPendurasCopia.Name = "ListaPendurasCopia"
        Me.ListaPendurasCopia.Size = New System.Drawing.Size(360, 123)
        Me.ListaPendurasCopia.TabIndex = 408
        Me.ListaPendurasCopia.View = System.Windows.Forms.View.Details
        Me.ListaPendurasCopia.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Nº Cupom"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Data"
        Me.ColumnHeader2.Width = 92
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Valor"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 85
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Caixa"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 81
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(17, 14)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'cbLoja
        '
        Me.cbLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cbLoja.ForeColor = System.Drawing.Color.Navy
        Me.cbLoja.Location = New System.Drawing.Point(672, 40)
        Me.cbLoja.MaxLength = 4
        Me.cbLoja.Name = "cbLoja"
        Me.cbLoja.Size = New System.Drawing.Size(48, 24)
        Me.cbLoja.TabIndex = 291
        '
        'FRM_Controle_Pendura
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.PwBtImprimir)
        Me.Controls.Add(Me.PbBarraInferior)
        Me.Controls.Add(Me.PwBtOperacoes)
        Me.Controls.Add(Me.PwBtFim)
        Me.Controls.Add(Me.PbBarraSuperior)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Controle_Pendura"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".: Controle de contas assinadas :."
        Me.GroupBoxCliente.ResumeLayout(False)
        CType(Me.chkBloqueado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
