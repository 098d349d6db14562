Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Cadastro_Produtos_Servicos))
        ' 
        ' txtUnidadeCompra
        ' 
        Me.txtUnidadeCompra.BackColor = System.Drawing.Color.White
        Me.txtUnidadeCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUnidadeCompra.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtUnidadeCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtUnidadeCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUnidadeCompra.Location = New System.Drawing.Point(200, 85)
        Me.txtUnidadeCompra.MaxLength = 4
        Me.txtUnidadeCompra.Name = "txtUnidadeCompra"
        Me.txtUnidadeCompra.ReadOnly = True
        Me.txtUnidadeCompra.Size = New System.Drawing.Size(40, 20)
        Me.txtUnidadeCompra.TabIndex = 4
        Me.txtUnidadeCompra.Text = "CX"
        ' 
        ' txtUnidadeVenda
        ' 
        Me.txtUnidadeVenda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeVenda.BackColor = System.Drawing.Color.White
        Me.txtUnidadeVenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUnidadeVenda.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeVenda.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtUnidadeVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeVenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtUnidadeVenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUnidadeVenda.Location = New System.Drawing.Point(200, 27)
        Me.txtUnidadeVenda.MaxLength = 4
        Me.txtUnidadeVenda.Name = "txtUnidadeVenda"
        Me.txtUnidadeVenda.ReadOnly = True
        Me.txtUnidadeVenda.Size = New System.Drawing.Size(40, 20)
        Me.txtUnidadeVenda.TabIndex = 1
        Me.txtUnidadeVenda.Text = "UN"
        ' 
        ' txtFator
        ' 
        Me.txtFator.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.BackColor = System.Drawing.Color.White
        Me.txtFator.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtFator.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtFator.ForeColor = System.Drawing.Color.Navy
        Me.txtFator.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3
        Me.txtFator.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtFator.Location = New System.Drawing.Point(200, 56)
        Me.txtFator.MaxLength = 10
        Me.txtFator.Name = "txtFator"
        Me.txtFator.Size = New System.Drawing.Size(40, 20)
        Me.txtFator.TabIndex = 2
        Me.txtFator.Text = "12"
        ' 
        ' txtEstoque
        ' 
        Me.txtEstoque.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEstoque.BackColor = System.Drawing.Color.White
        Me.txtEstoque.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtEstoque.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEstoque.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtEstoque.ForeColor = System.Drawing.Color.Navy
        Me.txtEstoque.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3
        Me.txtEstoque.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtEstoque.Location = New System.Drawing.Point(56, 27)
        Me.txtEstoque.MaxLength = 15
        Me.txtEstoque.Name = "txtEstoque"
        Me.txtEstoque.ReadOnly = True
        Me.txtEstoque.Size = New System.Drawing.Size(59, 20)
        Me.txtEstoque.TabIndex = 0
        Me.txtEstoque.Text = "48"
        ' 
        ' lblEstoque
        ' 
        Me.lblEstoque.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblEstoque.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstoque.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEstoque.Location = New System.Drawing.Point(6, 29)
        Me.lblEstoque.Name = "lblEstoque"
        Me.lblEstoque.Size = New System.Drawing.Size(50, 16)
        Me.lblEstoque.TabIndex = 16
        Me.lblEstoque.Text = "Estoque"
        ' 
        ' lbUnSaida
        ' 
        Me.lbUnSaida.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbUnSaida.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUnSaida.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbUnSaida.Location = New System.Drawing.Point(136, 29)
        Me.lbUnSaida.Name = "lbUnSaida"
        Me.lbUnSaida.Size = New System.Drawing.Size(64, 16)
        Me.lbUnSaida.TabIndex = 17
        Me.lbUnSaida.Text = "Un. Saída"
        ' 
        ' lblFator
        ' 
        Me.lblFator.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblFator.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFator.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFator.Location = New System.Drawing.Point(160, 58)
        Me.lblFator.Name = "lblFator"
        Me.lblFator.Size = New System.Drawing.Size(48, 16)
        Me.lblFator.TabIndex = 18
        Me.lblFator.Text = "Fator"
        ' 
        ' lblQtde
        ' 
        Me.lblQtde.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblQtde.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtde.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblQtde.Location = New System.Drawing.Point(6, 87)
        Me.lblQtde.Name = "lblQtde"
        Me.lblQtde.Size = New System.Drawing.Size(50, 16)
        Me.lblQtde.TabIndex = 19
        Me.lblQtde.Text = "Qtde."
        ' 
        ' lblUnCompra
        ' 
        Me.lblUnCompra.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUnCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnCompra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUnCompra.Location = New System.Drawing.Point(128, 87)
        Me.lblUnCompra.Name = "lblUnCompra"
        Me.lblUnCompra.Size = New System.Drawing.Size(72, 16)
        Me.lblUnCompra.TabIndex = 20
        Me.lblUnCompra.Text = "Un. Compra"
        ' 
        ' Label18
        ' 
        Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(8, 200)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(146, 16)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "Periodicidade de Inventário"
        ' 
        ' txtPeriodicidadeInventario
        ' 
        Me.txtPeriodicidadeInventario.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPeriodicidadeInventario.BackColor = System.Drawing.Color.White
        Me.txtPeriodicidadeInventario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPeriodicidadeInventario.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPeriodicidadeInventario.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtPeriodicidadeInventario.ForeColor = System.Drawing.Color.Navy
        Me.txtPeriodicidadeInventario.Formatacao = Controles.TextoNumerico.TipoFormatacao.InteiroPositivo
        Me.txtPeriodicidadeInventario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPeriodicidadeInventario.Location = New System.Drawing.Point(176, 200)
        Me.txtPeriodicidadeInventario.MaxLength = 3
        Me.txtPeriodicidadeInventario.Name = "txtPeriodicidadeInventario"
        Me.txtPeriodicidadeInventario.Size = New System.Drawing.Size(64, 20)
        Me.txtPeriodicidadeInventario.TabIndex = 8
        Me.txtPeriodicidadeInventario.Text = "30"
        '
        'OutlookPanelProducao
        '
        Me.OutlookPanelProducao.Collapsed = False
        Me.OutlookPanelProducao.Controls.Add(Me.chkProcessado)
        Me.OutlookPanelProducao.Controls.Add(Me.chkProdutoComposto)
        Me.OutlookPanelProducao.Controls.Add(Me.chkPesavel)
        Me.OutlookPanelProducao.Controls.Add(Me.chkNaoExibirCardapio)
        Me.OutlookPanelProducao.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelProducao.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelProducao.Name = "OutlookPanelProducao"
        Me.OutlookPanelProducao.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelProducao.TabIndex = 0
        Me.OutlookPanelProducao.Text = "Produção"
        '
        'chkProcessado
        '
        Me.chkProcessado.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkProcessado.ForeColor = System.Drawing.Color.Navy
        Me.chkProcessado.Image = Nothing
        Me.chkProcessado.Location = New System.Drawing.Point(160, 48)
        Me.chkProcessado.Name = "chkProcessado"
        Me.chkProcessado.Size = New System.Drawing.Size(80, 24)
        Me.chkProcessado.TabIndex = 3
        Me.chkProcessado.Text = "Processado"
        '
        'chkProdutoComposto
        '
        Me.chkProdutoComposto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkProdutoComposto.ForeColor = System.Drawing.Color.Navy
        Me.chkProdutoComposto.Image = Nothing
        Me.chkProdutoComposto.Location = New System.Drawing.Point(8, 48)
        Me.chkProdutoComposto.Name = "chkProdutoComposto"
        Me.chkProdutoComposto.Size = New System.Drawing.Size(120, 24)
        Me.chkProdutoComposto.TabIndex = 2
        Me.chkProdutoComposto.Text = "Produto Composto"
        '
        'chkPesavel
        '
        Me.chkPesavel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkPesavel.ForeColor = System.Drawing.Color.Navy
        Me.chkPesavel.Image = Nothing
        Me.chkPesavel.Location = New System.Drawing.Point(160, 24)
        Me.chkPesavel.Name = "chkPesavel"
        Me.chkPesavel.Size = New System.Drawing.Size(64, 24)
        Me.chkPesavel.TabIndex = 1
        Me.chkPesavel.Text = "Pesável"
        '
        'chkNaoExibirCardapio
        '
        Me.chkNaoExibirCardapio.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkNaoExibirCardapio.ForeColor = System.Drawing.Color.Navy
        Me.chkNaoExibirCardapio.Image = Nothing
        Me.chkNaoExibirCardapio.Location = New System.Drawing.Point(8, 24)
        Me.chkNaoExibirCardapio.Name = "chkNaoExibirCardapio"
        Me.chkNaoExibirCardapio.Size = New System.Drawing.Size(136, 24)
        Me.chkNaoExibirCardapio.TabIndex = 0
        Me.chkNaoExibirCardapio.Text = "Não Exibir no Cardápio"
        '
        'PwbProximo
        '
        Me.PwbProximo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBlue
        Me.PwbProximo.BackColor = System.Drawing.SystemColors.Control
        Me.PwbProximo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbProximo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorder
        Me.PwbProximo.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwbProximo.DisabledGradient = True
        Me.PwbProximo.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbProximo.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbProximo.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbProximo.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbProximo.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbProximo.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbProximo.DownGradient = True
        Me.PwbProximo.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbProximo.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbProximo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdMiddleUp
        Me.PwbProximo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatModern
        Me.PwbProximo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbProximo.ForeColor = System.Drawing.Color.Navy
        Me.PwbProximo.Gradient = True
        Me.PwbProximo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbProximo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbProximo.Image = CType(resources.GetObject("PwbProximo.Image"), System.Drawing.Image)
        Me.PwbProximo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbProximo.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdMoveDown
        Me.PwbProximo.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdHighlight
        Me.PwbProximo.ImageMargins = "7;4;5;5"
        Me.PwbProximo.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbProximo.Location = New System.Drawing.Point(204, 0)
        Me.PwbProximo.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PwbProximo.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbProximo.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem5})
        Me.PwbProximo.MenuSidebar = True
        Me.PwbProximo.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbProximo.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwbProximo.MouseInGradient = True
        Me.PwbProximo.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwbProximo.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwbProximo.Name = "PwbProximo"
        Me.PwbProximo.ShowDefaultBorder = False
        Me.PwbProximo.Size = New System.Drawing.Size(88, 32)
        Me.PwbProximo.TabIndex = 87
        Me.PwbProximo.TabStop = False
        Me.PwbProximo.Text = "&Próximo"
        Me.PwbProximo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PwbProximo.TextMargins = "0;0;8;0"
        Me.PwbProximo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdRight
        '
        'PowerButtonMenuItem5
        '
        Me.PowerButtonMenuItem5.Index = 0
        Me.PowerButtonMenuItem5.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem5.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem5.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem5.Text = "Fechar Conta"
        '
        'PwbAnterior
        '
        Me.PwbAnterior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBlue
        Me.PwbAnterior.BackColor = System.Drawing.SystemColors.Control
        Me.PwbAnterior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbAnterior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorder
        Me.PwbAnterior.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwbAnterior.DisabledGradient = True
        Me.PwbAnterior.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbAnterior.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbAnterior.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbAnterior.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbAnterior.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbAnterior.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbAnterior.DownGradient = True
        Me.PwbAnterior.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbAnterior.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbAnterior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdMiddleUp
        Me.PwbAnterior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatModern
        Me.PwbAnterior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbAnterior.ForeColor = System.Drawing.Color.Navy
        Me.PwbAnterior.Gradient = True
        Me.PwbAnterior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbAnterior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbAnterior.Image = CType(resources.GetObject("PwbAnterior.Image"), System.Drawing.Image)
        Me.PwbAnterior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbAnterior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdMoveDown
        Me.PwbAnterior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdHighlight
        Me.PwbAnterior.ImageMargins = "5;4;5;5"
        Me.PwbAnterior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbAnterior.Location = New System.Drawing.Point(120, 0)
        Me.PwbAnterior.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PwbAnterior.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbAnterior.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4})
        Me.PwbAnterior.MenuSidebar = True
        Me.PwbAnterior.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbAnterior.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwbAnterior.MouseInGradient = True
        Me.PwbAnterior.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwbAnterior.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwbAnterior.Name = "PwbAnterior"
        Me.PwbAnterior.ShowDefaultBorder = False
        Me.PwbAnterior.Size = New System.Drawing.Size(84, 32)
        Me.PwbAnterior.TabIndex = 86
        Me.PwbAnterior.TabStop = False
        Me.PwbAnterior.Text = "&Anterior"
        Me.PwbAnterior.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PwbAnterior.TextMargins = "0;0;8;0"
        Me.PwbAnterior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdRight
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "Fechar Conta"
        '
        'PowerButton4
        '
        Me.PowerButton4.Active = False
        Me.PowerButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton4.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBlue
        Me.PowerButton4.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorder
        Me.PowerButton4.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClick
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
        Me.PowerButton4.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdMiddleUp
        Me.PowerButton4.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatModern
        Me.PowerButton4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton4.Gradient = True
        Me.PowerButton4.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdMoveDown
        Me.PowerButton4.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdHighlight
        Me.PowerButton4.ImageIndex = 0
        Me.PowerButton4.ImageMargins = "5;4;5;5"
        Me.PowerButton4.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.Location = New System.Drawing.Point(0, 551)
        Me.PowerButton4.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PowerButton4.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem11, Me.PowerButtonMenuItem12, Me.PowerButtonMenuItem13})
        Me.PowerButton4.MenuSidebar = True
        Me.PowerButton4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton4.MouseInGradient = True
        Me.PowerButton4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClick
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.ShowDefaultBorder = False
        Me.PowerButton4.Size = New System.Drawing.Size(794, 17)
        Me.PowerButton4.TabIndex = 88
        Me.PowerButton4.TabStop = False
        Me.PowerButton4.Text = "F2 - Pesquisa (Grupo, Subgrupo, Fornecedor, Unidade)   |   F3 - Inserir   |   F4 - Ca" &
    "ncelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Foco Busca   "
        Me.PowerButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.TextMargins = "2;0;0;0"
        Me.PowerButton4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdRight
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
        'PwbVoltaPanels
        '
        Me.PwbVoltaPanels.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBlue
        Me.PwbVoltaPanels.BackColor = System.Drawing.SystemColors.Control
        Me.PwbVoltaPanels.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbVoltaPanels.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorder
        Me.PwbVoltaPanels.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbVoltaPanels.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbVoltaPanels.DisabledGradient = True
        Me.PwbVoltaPanels.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbVoltaPanels.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbVoltaPanels.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbVoltaPanels.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbVoltaPanels.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbVoltaPanels.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbVoltaPanels.DownGradient = True
        Me.PwbVoltaPanels.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbVoltaPanels.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbVoltaPanels.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdMiddleUp
        Me.PwbVoltaPanels.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatModern
        Me.PwbVoltaPanels.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbVoltaPanels.ForeColor = System.Drawing.Color.Navy
        Me.PwbVoltaPanels.Gradient = True
        Me.PwbVoltaPanels.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbVoltaPanels.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbVoltaPanels.Image = CType(resources.GetObject("PwbVoltaPanels.Image"), System.Drawing.Image)
        Me.PwbVoltaPanels.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbVoltaPanels.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdMoveDown
        Me.PwbVoltaPanels.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdHighlight
        Me.PwbVoltaPanels.ImageMargins = "5;3;5;5"
        Me.PwbVoltaPanels.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbVoltaPanels.Location = New System.Drawing.Point(408, 0)
        Me.PwbVoltaPanels.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PwbVoltaPanels.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbVoltaPanels.MenuForeColor = System.Drawing.Color.Navy
        Me.PwbVoltaPanels.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCadastroFormasPgto, Me.PbMenuCadastroPlanoContas, Me.PbMenuCadastroContasFinanceiras})
        Me.PwbVoltaPanels.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwbVoltaPanels.MenuSidebar = True
        Me.PwbVoltaPanels.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbVoltaPanels.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwbVoltaPanels.MouseInGradient = True
        Me.PwbVoltaPanels.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwbVoltaPanels.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwbVoltaPanels.Name = "PwbVoltaPanels"
        Me.PwbVoltaPanels.ShowDefaultBorder = False
        Me.PwbVoltaPanels.Size = New System.Drawing.Size(128, 32)
        Me.PwbVoltaPanels.TabIndex = 458
        Me.PwbVoltaPanels.TabStop = False
        Me.PwbVoltaPanels.Text = "&Voltar Painéis"
        Me.PwbVoltaPanels.TextMargins = "25;0;0;0"
        Me.PwbVoltaPanels.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdRight
        '
        'PbMenuCadastroFormasPgto
        '
        Me.PbMenuCadastroFormasPgto.Index = 0
        Me.PbMenuCadastroFormasPgto.Text = "Cadastro de Formas de Pagamento"
        '
        'PbMenuCadastroPlanoContas
        '
        Me.PbMenuCadastroPlanoContas.Index = 1
        Me.PbMenuCadastroPlanoContas.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuCadastroPlanoContas.Text = "Plano de Contas"
        '
        'PbMenuCadastroContasFinanceiras
        '
        Me.PbMenuCadastroContasFinanceiras.Index = 2
        Me.PbMenuCadastroContasFinanceiras.Text = "Contas Financeiras"
        '
        'PwbComposicao
        '
        Me.PwbComposicao.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBlue
        Me.PwbComposicao.BackColor = System.Drawing.SystemColors.Control
        Me.PwbComposicao.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbComposicao.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorder
        Me.PwbComposicao.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwbComposicao.DisabledGradient = True
        Me.PwbComposicao.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbComposicao.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbComposicao.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbComposicao.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbComposicao.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbComposicao.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbComposicao.DownGradient = True
        Me.PwbComposicao.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbComposicao.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbComposicao.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdMiddleUp
        Me.PwbComposicao.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatModern
        Me.PwbComposicao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbComposicao.ForeColor = System.Drawing.Color.Navy
        Me.PwbComposicao.Gradient = True
        Me.PwbComposicao.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbComposicao.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbComposicao.Image = CType(resources.GetObject("PwbComposicao.Image"), System.Drawing.Image)
        Me.PwbComposicao.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbComposicao.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdMoveDown
        Me.PwbComposicao.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdHighlight
        Me.PwbComposicao.ImageMargins = "7;4;5;5"
        Me.PwbComposicao.Location = New System.Drawing.Point(292, 0)
        Me.PwbComposicao.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PwbComposicao.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbComposicao.MenuForeColor = System.Drawing.Color.Navy
        Me.PwbComposicao.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwbComposicao.MenuSidebar = True
        Me.PwbComposicao.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbComposicao.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwbComposicao.MouseInGradient = True
        Me.PwbComposicao.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwbComposicao.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwbComposicao.Name = "PwbComposicao"
        Me.PwbComposicao.ShowDefaultBorder = False
        Me.PwbComposicao.Size = New System.Drawing.Size(116, 32)
        Me.PwbComposicao.TabIndex = 459
        Me.PwbComposicao.Text = "&Composições"
        Me.PwbComposicao.TextMargins = "28;0;0;0"
        Me.PwbComposicao.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdRight
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Cadastro_Produtos_Servicos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.PwbComposicao)
        Me.Controls.Add(Me.PwbVoltaPanels)
        Me.Controls.Add(Me.PowerButton4)
        Me.Controls.Add(Me.PwbProximo)
        Me.Controls.Add(Me.PwbAnterior)
        Me.Controls.Add(Me.PwbOperacoes)
        Me.Controls.Add(Me.PwbFim)
        Me.Controls.Add(Me.PowerButtonEspacoLivre)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Produtos_Servicos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Produtos"
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelAjustaPreco.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.OutlookPanelFoto.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelHappyHour.ResumeLayout(False)
        Me.otlpnlPromocao.ResumeLayout(False)
        CType(Me.txtPromoHoraFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPromoHoraInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelEntrega.ResumeLayout(False)
        Me.OutlookPanelIntegracao.ResumeLayout(False)
        Me.OutlookPanelSintegra.ResumeLayout(False)
        Me.OutlookPanelPocket.ResumeLayout(False)
        Me.PnPrdPocket.ResumeLayout(False)
        Me.OutlookPanelTouch.ResumeLayout(False)
        CType(Me.ColorEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.OutlookPanelEstoqueAux.ResumeLayout(False)
        CType(Me.GradeEstoqueAux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookPanel1.ResumeLayout(False)
        CType(Me.gcAdicional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelComposicao.ResumeLayout(False)
        CType(Me.gcComposicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewComposicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelBalanca.ResumeLayout(False)
        Me.OutlookPanelFiscal.ResumeLayout(False)
        Me.OutlookPanelGeral.ResumeLayout(False)
        Me.OutlookPanelEstoque.ResumeLayout(False)
        Me.OutlookPanelProducao.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
