Partial Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Livro_Caixa))
        Me.txtAgencia.Size = New System.Drawing.Size(104, 23)
        Me.txtAgencia.TabIndex = 0
        Me.txtAgencia.TabStop = False
        Me.txtAgencia.Text = "0125"
        '
        'lblAgencia
        '
        Me.lblAgencia.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgencia.ForeColor = System.Drawing.Color.Navy
        Me.lblAgencia.Location = New System.Drawing.Point(8, 24)
        Me.lblAgencia.Name = "lblAgencia"
        Me.lblAgencia.Size = New System.Drawing.Size(80, 16)
        Me.lblAgencia.TabIndex = 0
        Me.lblAgencia.Text = "Agência"
        Me.lblAgencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeConta
        '
        Me.lblNomeConta.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeConta.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeConta.Location = New System.Drawing.Point(8, 128)
        Me.lblNomeConta.Name = "lblNomeConta"
        Me.lblNomeConta.Size = New System.Drawing.Size(88, 16)
        Me.lblNomeConta.TabIndex = 440
        Me.lblNomeConta.Text = "Nome Conta"
        Me.lblNomeConta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbNomeConta
        '
        Me.cbNomeConta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbNomeConta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNomeConta.ForeColor = System.Drawing.Color.Navy
        Me.cbNomeConta.Items.AddRange(New Object() {""})
        Me.cbNomeConta.Location = New System.Drawing.Point(8, 152)
        Me.cbNomeConta.Name = "cbNomeConta"
        Me.cbNomeConta.Size = New System.Drawing.Size(200, 23)
        Me.cbNomeConta.TabIndex = 2
        '
        'GBoxLoja
        '
        Me.GBoxLoja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxLoja.Controls.Add(Me.cbLoja)
        Me.GBoxLoja.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxLoja.Location = New System.Drawing.Point(8, 216)
        Me.GBoxLoja.Name = "GBoxLoja"
        Me.GBoxLoja.Size = New System.Drawing.Size(216, 63)
        Me.GBoxLoja.TabIndex = 1
        Me.GBoxLoja.TabStop = False
        Me.GBoxLoja.Text = " Loja"
        '
        'cbLoja
        '
        Me.cbLoja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLoja.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLoja.ForeColor = System.Drawing.Color.Navy
        Me.cbLoja.Location = New System.Drawing.Point(8, 24)
        Me.cbLoja.Name = "cbLoja"
        Me.cbLoja.Size = New System.Drawing.Size(200, 23)
        Me.cbLoja.TabIndex = 0
        '
        'GBoxSaldo
        '
        Me.GBoxSaldo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxSaldo.Controls.Add(Me.txtSaldo_Limite_Entadas_Saidas)
        Me.GBoxSaldo.Controls.Add(Me.lblSaldo_Limite_Entadas_Saidas)
        Me.GBoxSaldo.Controls.Add(Me.txtSaidasAberto)
        Me.GBoxSaldo.Controls.Add(Me.lblSaidasAberto)
        Me.GBoxSaldo.Controls.Add(Me.txtEntradasAberto)
        Me.GBoxSaldo.Controls.Add(Me.lblEntradasAberto)
        Me.GBoxSaldo.Controls.Add(Me.lbligual)
        Me.GBoxSaldo.Controls.Add(Me.lblSoma)
        Me.GBoxSaldo.Controls.Add(Me.txtLimite)
        Me.GBoxSaldo.Controls.Add(Me.lblLimite)
        Me.GBoxSaldo.Controls.Add(Me.txtSaldo_Limite)
        Me.GBoxSaldo.Controls.Add(Me.txtSaldoAtual)
        Me.GBoxSaldo.Controls.Add(Me.lblSaldoAtual)
        Me.GBoxSaldo.Controls.Add(Me.lblSaldo_Limite)
        Me.GBoxSaldo.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxSaldo.Location = New System.Drawing.Point(8, 296)
        Me.GBoxSaldo.Name = "GBoxSaldo"
        Me.GBoxSaldo.Size = New System.Drawing.Size(216, 352)
        Me.GBoxSaldo.TabIndex = 2
        Me.GBoxSaldo.TabStop = False
        Me.GBoxSaldo.Text = " Saldo"
        '
        'txtSaldo_Limite_Entadas_Saidas
        '
        Me.txtSaldo_Limite_Entadas_Saidas.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo_Limite_Entadas_Saidas.BackColor = System.Drawing.Color.MediumBlue
        Me.txtSaldo_Limite_Entadas_Saidas.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtSaldo_Limite_Entadas_Saidas.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaldo_Limite_Entadas_Saidas.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtSaldo_Limite_Entadas_Saidas.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo_Limite_Entadas_Saidas.ForeColor = System.Drawing.Color.White
        Me.txtSaldo_Limite_Entadas_Saidas.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal
        Me.txtSaldo_Limite_Entadas_Saidas.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtSaldo_Limite_Entadas_Saidas.Location = New System.Drawing.Point(8, 256)
        Me.txtSaldo_Limite_Entadas_Saidas.MostrarMensagem = True
        Me.txtSaldo_Limite_Entadas_Saidas.Name = "txtSaldo_Limite_Entadas_Saidas"
        Me.txtSaldo_Limite_Entadas_Saidas.ReadOnly = True
        Me.txtSaldo_Limite_Entadas_Saidas.Size = New System.Drawing.Size(96, 23)
        Me.txtSaldo_Limite_Entadas_Saidas.TabIndex = 5
        Me.txtSaldo_Limite_Entadas_Saidas.TabStop = False
        Me.txtSaldo_Limite_Entadas_Saidas.Text = "700,00"
        Me.txtSaldo_Limite_Entadas_Saidas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSaldo_Limite_Entadas_Saidas
        '
        Me.lblSaldo_Limite_Entadas_Saidas.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldo_Limite_Entadas_Saidas.ForeColor = System.Drawing.Color.Navy
        Me.lblSaldo_Limite_Entadas_Saidas.Location = New System.Drawing.Point(8, 240)
        Me.lblSaldo_Limite_Entadas_Saidas.Name = "lblSaldo_Limite_Entadas_Saidas"
        Me.lblSaldo_Limite_Entadas_Saidas.Size = New System.Drawing.Size(192, 18)
        Me.lblSaldo_Limite_Entadas_Saidas.TabIndex = 464
        Me.lblSaldo_Limite_Entadas_Saidas.Text = "Saldo + Limite - Entradas + Saídas"
        Me.lblSaldo_Limite_Entadas_Saidas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSaidasAberto
        '
        Me.txtSaidasAberto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaidasAberto.BackColor = System.Drawing.Color.MediumBlue
        Me.txtSaidasAberto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtSaidasAberto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaidasAberto.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtSaidasAberto.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaidasAberto.ForeColor = System.Drawing.Color.White
        Me.txtSaidasAberto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal
        Me.txtSaidasAberto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtSaidasAberto.Location = New System.Drawing.Point(8, 208)
        Me.txtSaidasAberto.MostrarMensagem = True
        Me.txtSaidasAberto.Name = "txtSaidasAberto"
        Me.txtSaidasAberto.ReadOnly = True
        Me.txtSaidasAberto.Size = New System.Drawing.Size(96, 23)
        Me.txtSaidasAberto.TabIndex = 4
        Me.txtSaidasAberto.TabStop = False
        Me.txtSaidasAberto.Text = "0,00"
        Me.txtSaidasAberto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSaidasAberto
        '
        Me.lblSaidasAberto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaidasAberto.ForeColor = System.Drawing.Color.Navy
        Me.lblSaidasAberto.Location = New System.Drawing.Point(8, 192)
        Me.lblSaidasAberto.Name = "lblSaidasAberto"
        Me.lblSaidasAberto.Size = New System.Drawing.Size(127, 18)
        Me.lblSaidasAberto.TabIndex = 462
        Me.lblSaidasAberto.Text = "Saídas em aberto"
        Me.lblSaidasAberto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEntradasAberto
        '
        Me.txtEntradasAberto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEntradasAberto.BackColor = System.Drawing.Color.MediumBlue
        Me.txtEntradasAberto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtEntradasAberto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtEntradasAberto.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtEntradasAberto.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntradasAberto.ForeColor = System.Drawing.Color.White
        Me.txtEntradasAberto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal
        Me.txtEntradasAberto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtEntradasAberto.Location = New System.Drawing.Point(8, 160)
        Me.txtEntradasAberto.MostrarMensagem = True
        Me.txtEntradasAberto.Name = "txtEntradasAberto"
        Me.txtEntradasAberto.ReadOnly = True
        Me.txtEntradasAberto.Size = New System.Drawing.Size(96, 23)
        Me.txtEntradasAberto.TabIndex = 3
        Me.txtEntradasAberto.TabStop = False
        Me.txtEntradasAberto.Text = "200,00"
        Me.txtEntradasAberto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEntradasAberto
        '
        Me.lblEntradasAberto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntradasAberto.ForeColor = System.Drawing.Color.Navy
        Me.lblEntradasAberto.Location = New System.Drawing.Point(8, 144)
        Me.lblEntradasAberto.Name = "lblEntradasAberto"
        Me.lblEntradasAberto.Size = New System.Drawing.Size(127, 18)
        Me.lblEntradasAberto.TabIndex = 460
        Me.lblEntradasAberto.Text = "Entradas em aberto"
        Me.lblEntradasAberto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbligual
        '
        Me.lbligual.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbligual.ForeColor = System.Drawing.Color.Navy
        Me.lbligual.Location = New System.Drawing.Point(104, 83)
        Me.lbligual.Name = "lbligual"
        Me.lbligual.Size = New System.Drawing.Size(8, 18)
        Me.lbligual.TabIndex = 457
        Me.lbligual.Text = "="
        Me.lbligual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSoma
        '
        Me.lblSoma.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoma.ForeColor = System.Drawing.Color.Navy
        Me.lblSoma.Location = New System.Drawing.Point(103, 41)
        Me.lblSoma.Name = "lblSoma"
        Me.lblSoma.Size = New System.Drawing.Size(8, 18)
        Me.lblSoma.TabIndex = 456
        Me.lblSoma.Text = "+"
        Me.lblSoma.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLimite
        '
        Me.txtLimite.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite.BackColor = System.Drawing.Color.MediumBlue
        Me.txtLimite.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtLimite.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtLimite.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtLimite.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite.ForeColor = System.Drawing.Color.White
        Me.txtLimite.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal
        Me.txtLimite.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtLimite.Location = New System.Drawing.Point(120, 40)
        Me.txtLimite.MostrarMensagem = True
        Me.txtLimite.Name = "txtLimite"
        Me.txtLimite.ReadOnly = True
        Me.txtLimite.Size = New System.Drawing.Size(88, 23)
        Me.txtLimite.TabIndex = 1
        Me.txtLimite.TabStop = False
        Me.txtLimite.Text = "1000,00"
        Me.txtLimite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLimite
        '
        Me.lblLimite.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimite.ForeColor = System.Drawing.Color.Navy
        Me.lblLimite.Location = New System.Drawing.Point(120, 24)
        Me.lblLimite.Name = "lblLimite"
        Me.lblLimite.Size = New System.Drawing.Size(72, 18)
        Me.lblLimite.TabIndex = 455
        Me.lblLimite.Text = "Limite"
        Me.lblLimite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSaldo_Limite
        '
        Me.txtSaldo_Limite.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo_Limite.BackColor = System.Drawing.Color.MediumBlue
        Me.txtSaldo_Limite.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtSaldo_Limite.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaldo_Limite.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtSaldo_Limite.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo_Limite.ForeColor = System.Drawing.Color.White
        Me.txtSaldo_Limite.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal
        Me.txtSaldo_Limite.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtSaldo_Limite.Location = New System.Drawing.Point(120, 80)
        Me.txtSaldo_Limite.MostrarMensagem = True
        Me.txtSaldo_Limite.Name = "txtSaldo_Limite"
        Me.txtSaldo_Limite.ReadOnly = True
        Me.txtSaldo_Limite.Size = New System.Drawing.Size(88, 23)
        Me.txtSaldo_Limite.TabIndex = 2
        Me.txtSaldo_Limite.TabStop = False
        Me.txtSaldo_Limite.Text = "900,00"
        Me.txtSaldo_Limite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSaldoAtual
        '
        Me.txtSaldoAtual.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldoAtual.BackColor = System.Drawing.Color.Red
        Me.txtSaldoAtual.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtSaldoAtual.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaldoAtual.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtSaldoAtual.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoAtual.ForeColor = System.Drawing.Color.White
        Me.txtSaldoAtual.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal
        Me.txtSaldoAtual.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtSaldoAtual.Location = New System.Drawing.Point(8, 40)
        Me.txtSaldoAtual.MostrarMensagem = True
        Me.txtSaldoAtual.Name = "txtSaldoAtual"
        Me.txtSaldoAtual.ReadOnly = True
        Me.txtSaldoAtual.Size = New System.Drawing.Size(88, 23)
        Me.txtSaldoAtual.TabIndex = 0
        Me.txtSaldoAtual.TabStop = False
        Me.txtSaldoAtual.Text = "- 100,00"
        Me.txtSaldoAtual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSaldoAtual
        '
        Me.lblSaldoAtual.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldoAtual.ForeColor = System.Drawing.Color.Navy
        Me.lblSaldoAtual.Location = New System.Drawing.Point(8, 24)
        Me.lblSaldoAtual.Name = "lblSaldoAtual"
        Me.lblSaldoAtual.Size = New System.Drawing.Size(72, 18)
        Me.lblSaldoAtual.TabIndex = 437
        Me.lblSaldoAtual.Text = "Saldo Atual"
        Me.lblSaldoAtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSaldo_Limite
        '
        Me.lblSaldo_Limite.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldo_Limite.ForeColor = System.Drawing.Color.Navy
        Me.lblSaldo_Limite.Location = New System.Drawing.Point(8, 83)
        Me.lblSaldo_Limite.Name = "lblSaldo_Limite"
        Me.lblSaldo_Limite.Size = New System.Drawing.Size(96, 18)
        Me.lblSaldo_Limite.TabIndex = 440
        Me.lblSaldo_Limite.Text = "(Saldo + Limite)"
        Me.lblSaldo_Limite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonProximo.Image.gif")
        Me.imlMenu.Images.SetKeyName(2, "PwBtSQL.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonAnterior.Image.gif")
        Me.imlMenu.Images.SetKeyName(4, "PbMenuRelatorios.Image.gif")
        Me.imlMenu.Images.SetKeyName(5, "PbMenuCadastros.Image.gif")
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuNovo, Me.btnAnterior, Me.btnProximo, Me.btnMenuCancelar, Me.btnMenuGravar, Me.btnMenuExcluir, Me.btnMenuFocoPesquisa, Me.cboMenuRelatorios, Me.cboMenuCadastros, Me.btnCompensar, Me.btnCompensaUm, Me.btnCompensaTodos, Me.btnMenuDescompensar, Me.btnMenuImprimirLista, Me.btnMenuMovimentacao, Me.btnMenuExportar, Me.btnMenuExportarExcel, Me.btnMenuExportarHtml, Me.btnMenuExportarTxt, Me.btnMenuCadastroFormaPgto, Me.btnMenuCadastroPlanoContas, Me.btnMenuCadastroContasFinanceiras})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 50
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseBackColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseBorderColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuRelatorios), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuCadastros), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAnterior), New DevExpress.XtraBars.LinkPersistInfo(Me.btnProximo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboMenuOperacoes
        '
        Me.cboMenuOperacoes.Caption = "&Operações"
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 2
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboMenuOperacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNovo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcluir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFocoPesquisa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCompensar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDescompensar)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuNovo
        '
        Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
        Me.btnMenuNovo.Id = 22
        Me.btnMenuNovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuNovo.Name = "btnMenuNovo"
        '
        'btnMenuCancelar
        '
        Me.btnMenuCancelar.Caption = "Cancelar Operação"
        Me.btnMenuCancelar.Enabled = False
        Me.btnMenuCancelar.Id = 26
        Me.btnMenuCancelar.Name = "btnMenuCancelar"
        '
        'btnMenuGravar
        '
        Me.btnMenuGravar.Caption = "Gravar Dados na Ficha"
        Me.btnMenuGravar.Id = 27
        Me.btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravar.Name = "btnMenuGravar"
        '
        'btnMenuExcluir
        '
        Me.btnMenuExcluir.Caption = "Elimina Ficha"
        Me.btnMenuExcluir.Id = 28
        Me.btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuExcluir.Name = "btnMenuExcluir"
        '
        'btnMenuFocoPesquisa
        '
        Me.btnMenuFocoPesquisa.Caption = "Foco Busca"
        Me.btnMenuFocoPesquisa.Id = 29
        Me.btnMenuFocoPesquisa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuFocoPesquisa.Name = "btnMenuFocoPesquisa"
        '
        'btnCompensar
        '
        Me.btnCompensar.Caption = "Compensar"
        Me.btnCompensar.Id = 35
        Me.btnCompensar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnCompensaUm), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCompensaTodos)})
        Me.btnCompensar.Name = "btnCompensar"
        '
        'btnCompensaUm
        '
        Me.btnCompensaUm.Caption = "Registro Selecionado"
        Me.btnCompensaUm.Id = 38
        Me.btnCompensaUm.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnCompensaUm.Name = "btnCompensaUm"
        '
        'btnCompensaTodos
        '
        Me.btnCompensaTodos.Caption = "Todos da lista"
        Me.btnCompensaTodos.Id = 39
        Me.btnCompensaTodos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys))
        Me.btnCompensaTodos.Name = "btnCompensaTodos"
        '
        'btnMenuDescompensar
        '
        Me.btnMenuDescompensar.Caption = "Descompensar"
        Me.btnMenuDescompensar.Id = 40
        Me.btnMenuDescompensar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnMenuDescompensar.Name = "btnMenuDescompensar"
        '
        'cboMenuRelatorios
        '
        Me.cboMenuRelatorios.Caption = "Relatórios"
        Me.cboMenuRelatorios.Id = 32
        Me.cboMenuRelatorios.ImageIndex = 4
        Me.cboMenuRelatorios.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimirLista), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMovimentacao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar)})
        Me.cboMenuRelatorios.Name = "cboMenuRelatorios"
        Me.cboMenuRelatorios.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuImprimirLista
        '
        Me.btnMenuImprimirLista.Caption = "Imprimir lista"
        Me.btnMenuImprimirLista.Id = 41
        Me.btnMenuImprimirLista.Name = "btnMenuImprimirLista"
        '
        'btnMenuMovimentacao
        '
        Me.btnMenuMovimentacao.Caption = "Relatório de movimentação"
        Me.btnMenuMovimentacao.Id = 42
        Me.btnMenuMovimentacao.Name = "btnMenuMovimentacao"
        '
        'btnMenuExportar
        '
        Me.btnMenuExportar.Caption = "Exportar"
        Me.btnMenuExportar.Id = 43
        Me.btnMenuExportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarTxt)})
        Me.btnMenuExportar.Name = "btnMenuExportar"
        '
        'btnMenuExportarExcel
        '
        Me.btnMenuExportarExcel.Caption = "Excel"
        Me.btnMenuExportarExcel.Id = 44
        Me.btnMenuExportarExcel.Name = "btnMenuExportarExcel"
        '
        'btnMenuExportarHtml
        '
        Me.btnMenuExportarHtml.Caption = "Html"
        Me.btnMenuExportarHtml.Id = 45
        Me.btnMenuExportarHtml.Name = "btnMenuExportarHtml"
        '
        'btnMenuExportarTxt
        '
        Me.btnMenuExportarTxt.Caption = "Txt"
        Me.btnMenuExportarTxt.Id = 46
        Me.btnMenuExportarTxt.Name = "btnMenuExportarTxt"
        '
        'cboMenuCadastros
        '
        Me.cboMenuCadastros.Caption = "Cadastros"
        Me.cboMenuCadastros.Id = 34
        Me.cboMenuCadastros.ImageIndex = 5
        Me.cboMenuCadastros.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroFormaPgto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroPlanoContas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroContasFinanceiras)})
        Me.cboMenuCadastros.Name = "cboMenuCadastros"
        Me.cboMenuCadastros.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCadastroFormaPgto
        '
        Me.btnMenuCadastroFormaPgto.Caption = "Formas de pagamento"
        Me.btnMenuCadastroFormaPgto.Id = 47
        Me.btnMenuCadastroFormaPgto.Name = "btnMenuCadastroFormaPgto"
        '
        'btnMenuCadastroPlanoContas
        '
        Me.btnMenuCadastroPlanoContas.Caption = "Plano de contas"
        Me.btnMenuCadastroPlanoContas.Id = 48
        Me.btnMenuCadastroPlanoContas.Name = "btnMenuCadastroPlanoContas"
        '
        'btnMenuCadastroContasFinanceiras
        '
        Me.btnMenuCadastroContasFinanceiras.Caption = "Contas financeiras"
        Me.btnMenuCadastroContasFinanceiras.Id = 49
        Me.btnMenuCadastroContasFinanceiras.Name = "btnMenuCadastroContasFinanceiras"
        '
        'btnAnterior
        '
        Me.btnAnterior.Caption = "Anterior"
        Me.btnAnterior.Id = 24
        Me.btnAnterior.ImageIndex = 3
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnProximo
        '
        Me.btnProximo.Caption = "Próximo"
        Me.btnProximo.Id = 25
        Me.btnProximo.ImageIndex = 1
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(994, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 728)
        Me.barDockControlBottom.Size = New System.Drawing.Size(994, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 691)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(994, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 691)
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Location = New System.Drawing.Point(-1, 708)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(1031, 22)
        Me.lblRodaPe.TabIndex = 492
        Me.lblRodaPe.Text = " F2 - Pesquisa (Plano de Contas 1 e 2, Fornecedor)   |   F3 - Inserir   |   F5 - Gr" & _
            "avar   |   F6 - Excluir   |   F7 - Foco Busca   |   F8 - Cancelar   "
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Cadastro_Livro_Caixa
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(994, 728)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Livro_Caixa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Movimentação de Contas Financeiras ::"
        Me.GBoxCadastro.ResumeLayout(False)
        Me.GBoxCadastro.PerformLayout()
        CType(Me.txtDataEmissaoNovo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataEmissaoNovo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataEmissao.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataEmissao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataLancamento.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataLancamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtDataBusca2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GBoxContaSelecionada.ResumeLayout(False)
        Me.GBoxContaSelecionada.PerformLayout()
        Me.GBoxLoja.ResumeLayout(False)
        Me.GBoxSaldo.ResumeLayout(False)
        Me.GBoxSaldo.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

  End Class
