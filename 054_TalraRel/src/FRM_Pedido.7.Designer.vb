Partial Class FRM_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Pedido))
        Me.PControl_Cliente.Controls.Add(Me.Label1)
        Me.PControl_Cliente.Controls.Add(Me.lblIdentificacaoEstado)
        Me.PControl_Cliente.Controls.Add(Me.lblIdentificadorNumero)
        Me.PControl_Cliente.Location = New System.Drawing.Point(8, 8)
        Me.PControl_Cliente.Name = "PControl_Cliente"
        Me.PControl_Cliente.Size = New System.Drawing.Size(236, 277)
        Me.PControl_Cliente.TabIndex = 1
        '
        'lblNumDAV
        '
        Me.lblNumDAV.AutoSize = True
        Me.lblNumDAV.BackColor = System.Drawing.Color.Transparent
        Me.lblNumDAV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNumDAV.ForeColor = System.Drawing.Color.Black
        Me.lblNumDAV.Location = New System.Drawing.Point(157, 61)
        Me.lblNumDAV.Name = "lblNumDAV"
        Me.lblNumDAV.Size = New System.Drawing.Size(50, 16)
        Me.lblNumDAV.TabIndex = 348
        Me.lblNumDAV.Text = "000000"
        Me.lblNumDAV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdentificadorDAV
        '
        Me.lblIdentificadorDAV.AutoSize = True
        Me.lblIdentificadorDAV.BackColor = System.Drawing.Color.Transparent
        Me.lblIdentificadorDAV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblIdentificadorDAV.ForeColor = System.Drawing.Color.Navy
        Me.lblIdentificadorDAV.Location = New System.Drawing.Point(8, 61)
        Me.lblIdentificadorDAV.Name = "lblIdentificadorDAV"
        Me.lblIdentificadorDAV.Size = New System.Drawing.Size(152, 16)
        Me.lblIdentificadorDAV.TabIndex = 347
        Me.lblIdentificadorDAV.Text = "Nº Cotação de Vendas:"
        Me.lblIdentificadorDAV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEstadoPedido
        '
        Me.lblEstadoPedido.AutoSize = True
        Me.lblEstadoPedido.BackColor = System.Drawing.Color.Transparent
        Me.lblEstadoPedido.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblEstadoPedido.ForeColor = System.Drawing.Color.Black
        Me.lblEstadoPedido.Location = New System.Drawing.Point(130, 35)
        Me.lblEstadoPedido.Name = "lblEstadoPedido"
        Me.lblEstadoPedido.Size = New System.Drawing.Size(50, 16)
        Me.lblEstadoPedido.TabIndex = 346
        Me.lblEstadoPedido.Text = "Estado"
        Me.lblEstadoPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumPedido
        '
        Me.lblNumPedido.AutoSize = True
        Me.lblNumPedido.BackColor = System.Drawing.Color.Transparent
        Me.lblNumPedido.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNumPedido.ForeColor = System.Drawing.Color.Black
        Me.lblNumPedido.Location = New System.Drawing.Point(109, 10)
        Me.lblNumPedido.Name = "lblNumPedido"
        Me.lblNumPedido.Size = New System.Drawing.Size(50, 16)
        Me.lblNumPedido.TabIndex = 345
        Me.lblNumPedido.Text = "000000"
        Me.lblNumPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObservacao
        '
        Me.txtObservacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObservacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.BackColor = System.Drawing.Color.White
        Me.txtObservacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Observacao_2
        Me.txtObservacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtObservacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtObservacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtObservacao.Location = New System.Drawing.Point(8, 252)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.MostrarMensagem = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(220, 20)
        Me.txtObservacao.TabIndex = 344
        Me.txtObservacao.Tag = "OBRIGATORIO"
        '
        'txtCidade
        '
        Me.txtCidade.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCidade.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidade.BackColor = System.Drawing.Color.White
        Me.txtCidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Observacao_2
        Me.txtCidade.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidade.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.ForeColor = System.Drawing.Color.Navy
        Me.txtCidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCidade.Location = New System.Drawing.Point(124, 213)
        Me.txtCidade.MaxLength = 100
        Me.txtCidade.MostrarMensagem = True
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.ReadOnly = True
        Me.txtCidade.Size = New System.Drawing.Size(104, 20)
        Me.txtCidade.TabIndex = 343
        Me.txtCidade.Tag = "OBRIGATORIO"
        '
        'txtUF
        '
        Me.txtUF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUF.BackColor = System.Drawing.Color.White
        Me.txtUF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Observacao_2
        Me.txtUF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUF.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtUF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUF.ForeColor = System.Drawing.Color.Navy
        Me.txtUF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Letras_Maiusculas
        Me.txtUF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUF.Location = New System.Drawing.Point(96, 213)
        Me.txtUF.MaxLength = 100
        Me.txtUF.MostrarMensagem = True
        Me.txtUF.Name = "txtUF"
        Me.txtUF.ReadOnly = True
        Me.txtUF.Size = New System.Drawing.Size(24, 20)
        Me.txtUF.TabIndex = 342
        Me.txtUF.Tag = "OBRIGATORIO"
        '
        'txtBairro
        '
        Me.txtBairro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.BackColor = System.Drawing.Color.White
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Observacao_2
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtBairro.Location = New System.Drawing.Point(8, 213)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.MostrarMensagem = True
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.ReadOnly = True
        Me.txtBairro.Size = New System.Drawing.Size(82, 20)
        Me.txtBairro.TabIndex = 341
        Me.txtBairro.Tag = "OBRIGATORIO"
        '
        'txtComplemento
        '
        Me.txtComplemento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.BackColor = System.Drawing.Color.White
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Observacao_2
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtComplemento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtComplemento.Location = New System.Drawing.Point(8, 177)
        Me.txtComplemento.MaxLength = 50
        Me.txtComplemento.MostrarMensagem = True
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.ReadOnly = True
        Me.txtComplemento.Size = New System.Drawing.Size(220, 20)
        Me.txtComplemento.TabIndex = 340
        Me.txtComplemento.Tag = "OBRIGATORIO"
        '
        'txtNumero
        '
        Me.txtNumero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumero.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.BackColor = System.Drawing.Color.White
        Me.txtNumero.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Observacao_2
        Me.txtNumero.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.ForeColor = System.Drawing.Color.Navy
        Me.txtNumero.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Letras_Maiusculas
        Me.txtNumero.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNumero.Location = New System.Drawing.Point(176, 140)
        Me.txtNumero.MaxLength = 100
        Me.txtNumero.MostrarMensagem = True
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.ReadOnly = True
        Me.txtNumero.Size = New System.Drawing.Size(52, 20)
        Me.txtNumero.TabIndex = 339
        Me.txtNumero.Tag = "OBRIGATORIO"
        '
        'txtEndereco
        '
        Me.txtEndereco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.BackColor = System.Drawing.Color.White
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Observacao_2
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtEndereco.Location = New System.Drawing.Point(8, 140)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.ReadOnly = True
        Me.txtEndereco.Size = New System.Drawing.Size(160, 20)
        Me.txtEndereco.TabIndex = 338
        Me.txtEndereco.Tag = "OBRIGATORIO"
        '
        'txtNome
        '
        Me.txtNome.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNome.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.BackColor = System.Drawing.Color.White
        Me.txtNome.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Observacao_2
        Me.txtNome.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.ForeColor = System.Drawing.Color.Navy
        Me.txtNome.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNome.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNome.Location = New System.Drawing.Point(8, 101)
        Me.txtNome.MaxLength = 100
        Me.txtNome.MostrarMensagem = True
        Me.txtNome.Name = "txtNome"
        Me.txtNome.ReadOnly = True
        Me.txtNome.Size = New System.Drawing.Size(220, 20)
        Me.txtNome.TabIndex = 337
        Me.txtNome.Tag = "OBRIGATORIO"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(8, 237)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 14)
        Me.Label8.TabIndex = 336
        Me.Label8.Text = "Observação"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(8, 125)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 14)
        Me.Label7.TabIndex = 335
        Me.Label7.Text = "Endereço"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(181, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 14)
        Me.Label6.TabIndex = 334
        Me.Label6.Text = "Número"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(8, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 14)
        Me.Label5.TabIndex = 333
        Me.Label5.Text = "Complemento"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(8, 198)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 14)
        Me.Label4.TabIndex = 332
        Me.Label4.Text = "Bairro"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(96, 198)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 14)
        Me.Label3.TabIndex = 331
        Me.Label3.Text = "UF"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(126, 198)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 14)
        Me.Label2.TabIndex = 330
        Me.Label2.Text = "Cidade"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(10, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 14)
        Me.Label1.TabIndex = 329
        Me.Label1.Text = "Nome"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdentificacaoEstado
        '
        Me.lblIdentificacaoEstado.AutoSize = True
        Me.lblIdentificacaoEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblIdentificacaoEstado.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblIdentificacaoEstado.ForeColor = System.Drawing.Color.Navy
        Me.lblIdentificacaoEstado.Location = New System.Drawing.Point(8, 36)
        Me.lblIdentificacaoEstado.Name = "lblIdentificacaoEstado"
        Me.lblIdentificacaoEstado.Size = New System.Drawing.Size(123, 16)
        Me.lblIdentificacaoEstado.TabIndex = 327
        Me.lblIdentificacaoEstado.Text = "Estado do Pedido:"
        Me.lblIdentificacaoEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdentificadorNumero
        '
        Me.lblIdentificadorNumero.AutoSize = True
        Me.lblIdentificadorNumero.BackColor = System.Drawing.Color.Transparent
        Me.lblIdentificadorNumero.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblIdentificadorNumero.ForeColor = System.Drawing.Color.Navy
        Me.lblIdentificadorNumero.Location = New System.Drawing.Point(8, 12)
        Me.lblIdentificadorNumero.Name = "lblIdentificadorNumero"
        Me.lblIdentificadorNumero.Size = New System.Drawing.Size(95, 16)
        Me.lblIdentificadorNumero.TabIndex = 326
        Me.lblIdentificadorNumero.Text = "Nº do Pedido:"
        Me.lblIdentificadorNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timer_Orcamento
        '
        Me.timer_Orcamento.Enabled = True
        Me.timer_Orcamento.Interval = 1000
        Me.timer_Orcamento.SynchronizingObject = Me
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnMenuFim, Me.btnMenuImprime, Me.btnMenuImprimeProdutos, Me.btnMenuOperacoes, Me.btnMenuCaixa, Me.btnMenuVisualizaRecebimentos, Me.btnMenuVisualiza_Ultimo_Recebimento, Me.btnMenuResumo_Movimento, Me.btnMenuFechamento_Caixa, Me.btnMenuReimprimeCaixas, Me.btnMenuSangria, Me.btnMenuTroco_Extra, Me.btnMenuRetiradaCaixa, Me.btnMenuFiscalReducaoZ, Me.btnMenuConsultarPedido, Me.btnMenuImprimir, Me.btnMenuRecebimento, Me.btnMenuGravaPedido, Me.btnMenuCancelaPedido, Me.btnMenuCancelaItem, Me.btnMenuConsultaCliente, Me.btnMenuConsultaProduto, Me.btnMenuConsultaEstoque, Me.btnTotaisPorTipo, Me.btnMenuLimpar, Me.btnMenuFaturamento, Me.cboMenuFiscalDAVEmitidos, Me.btnMenuFiscalDAVEmitidosRelatorio, Me.btnMenuFiscalDAVArquivo, Me.btnGerarContratoDeComodato, Me.BarButtonItem4, Me.PbAssinada, Me.btnMenuCadastros, Me.btnMenuCadastroClientes})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 72
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit3})
        Me.bmrMenu.ShowCloseButton = True
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCaixa), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMenuFaturamento, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.PbAssinada, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastros), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 36
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConsultarPedido), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalDAVEmitidos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRecebimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravaPedido), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelaPedido), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelaItem), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConsultaCliente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConsultaProduto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConsultaEstoque), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTotaisPorTipo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGerarContratoDeComodato), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimpar)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuConsultarPedido
        '
        Me.btnMenuConsultarPedido.Caption = "Consultar Pedido"
        Me.btnMenuConsultarPedido.Id = 49
        Me.btnMenuConsultarPedido.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuConsultarPedido.Name = "btnMenuConsultarPedido"
        '
        'btnMenuImprimir
        '
        Me.btnMenuImprimir.Caption = "Imprimir Cotação de Vendas"
        Me.btnMenuImprimir.Id = 50
        Me.btnMenuImprimir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuImprimir.Name = "btnMenuImprimir"
        '
        'cboMenuFiscalDAVEmitidos
        '
        Me.cboMenuFiscalDAVEmitidos.Caption = "Cotação de Vendas Emitidos"
        Me.cboMenuFiscalDAVEmitidos.Id = 61
        Me.cboMenuFiscalDAVEmitidos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalDAVEmitidosRelatorio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalDAVArquivo)})
        Me.cboMenuFiscalDAVEmitidos.Name = "cboMenuFiscalDAVEmitidos"
        Me.cboMenuFiscalDAVEmitidos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuFiscalDAVEmitidosRelatorio
        '
        Me.btnMenuFiscalDAVEmitidosRelatorio.Caption = "Relatório Gerencial"
        Me.btnMenuFiscalDAVEmitidosRelatorio.Id = 62
        Me.btnMenuFiscalDAVEmitidosRelatorio.Name = "btnMenuFiscalDAVEmitidosRelatorio"
        '
        'btnMenuFiscalDAVArquivo
        '
        Me.btnMenuFiscalDAVArquivo.Caption = "Arquivo Eletrônico"
        Me.btnMenuFiscalDAVArquivo.Id = 63
        Me.btnMenuFiscalDAVArquivo.Name = "btnMenuFiscalDAVArquivo"
        '
        'btnMenuRecebimento
        '
        Me.btnMenuRecebimento.Caption = "Recebimento"
        Me.btnMenuRecebimento.Id = 51
        Me.btnMenuRecebimento.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuRecebimento.Name = "btnMenuRecebimento"
        '
        'btnMenuGravaPedido
        '
        Me.btnMenuGravaPedido.Caption = "Gravar Pedido"
        Me.btnMenuGravaPedido.Id = 52
        Me.btnMenuGravaPedido.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravaPedido.Name = "btnMenuGravaPedido"
        '
        'btnMenuCancelaPedido
        '
        Me.btnMenuCancelaPedido.Caption = "Cancelar Pedido"
        Me.btnMenuCancelaPedido.Id = 53
        Me.btnMenuCancelaPedido.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuCancelaPedido.Name = "btnMenuCancelaPedido"
        '
        'btnMenuCancelaItem
        '
        Me.btnMenuCancelaItem.Caption = "Cancelar Item"
        Me.btnMenuCancelaItem.Id = 54
        Me.btnMenuCancelaItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuCancelaItem.Name = "btnMenuCancelaItem"
        '
        'btnMenuConsultaCliente
        '
        Me.btnMenuConsultaCliente.Caption = "Consultar Cliente"
        Me.btnMenuConsultaCliente.Id = 55
        Me.btnMenuConsultaCliente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuConsultaCliente.Name = "btnMenuConsultaCliente"
        '
        'btnMenuConsultaProduto
        '
        Me.btnMenuConsultaProduto.Caption = "Consultar Produto"
        Me.btnMenuConsultaProduto.Id = 56
        Me.btnMenuConsultaProduto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuConsultaProduto.Name = "btnMenuConsultaProduto"
        '
        'btnMenuConsultaEstoque
        '
        Me.btnMenuConsultaEstoque.Caption = "Consultar Estoque"
        Me.btnMenuConsultaEstoque.Id = 57
        Me.btnMenuConsultaEstoque.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuConsultaEstoque.Name = "btnMenuConsultaEstoque"
        '
        'btnTotaisPorTipo
        '
        Me.btnTotaisPorTipo.Caption = "Consultar Totais por Tipo de Nota"
        Me.btnTotaisPorTipo.Id = 58
        Me.btnTotaisPorTipo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnTotaisPorTipo.Name = "btnTotaisPorTipo"
        '
        'btnGerarContratoDeComodato
        '
        Me.btnGerarContratoDeComodato.Caption = "Gerar Contrato de Comodato"
        Me.btnGerarContratoDeComodato.Id = 64
        Me.btnGerarContratoDeComodato.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnGerarContratoDeComodato.Name = "btnGerarContratoDeComodato"
        Me.btnGerarContratoDeComodato.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuLimpar
        '
        Me.btnMenuLimpar.Caption = "Limpar"
        Me.btnMenuLimpar.Id = 59
        Me.btnMenuLimpar.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L))
        Me.btnMenuLimpar.Name = "btnMenuLimpar"
        '
        'btnMenuCaixa
        '
        Me.btnMenuCaixa.Caption = "&Caixa"
        Me.btnMenuCaixa.Id = 38
        Me.btnMenuCaixa.ImageIndex = 2
        Me.btnMenuCaixa.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaRecebimentos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Ultimo_Recebimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuResumo_Movimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFechamento_Caixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuReimprimeCaixas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSangria), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTroco_Extra), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRetiradaCaixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalReducaoZ)})
        Me.btnMenuCaixa.Name = "btnMenuCaixa"
        Me.btnMenuCaixa.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuVisualizaRecebimentos
        '
        Me.btnMenuVisualizaRecebimentos.Caption = "Visualiza Todos os Recebimentos no Caixa"
        Me.btnMenuVisualizaRecebimentos.Id = 39
        Me.btnMenuVisualizaRecebimentos.Name = "btnMenuVisualizaRecebimentos"
        '
        'btnMenuVisualiza_Ultimo_Recebimento
        '
        Me.btnMenuVisualiza_Ultimo_Recebimento.Caption = "Visualiza Último Recebimento"
        Me.btnMenuVisualiza_Ultimo_Recebimento.Id = 40
        Me.btnMenuVisualiza_Ultimo_Recebimento.Name = "btnMenuVisualiza_Ultimo_Recebimento"
        '
        'btnMenuResumo_Movimento
        '
        Me.btnMenuResumo_Movimento.Caption = "Resumo de Movimento (Mesas em Aberto)"
        Me.btnMenuResumo_Movimento.Id = 41
        Me.btnMenuResumo_Movimento.Name = "btnMenuResumo_Movimento"
        '
        'btnMenuFechamento_Caixa
        '
        Me.btnMenuFechamento_Caixa.Caption = "Fechamento de Caixa"
        Me.btnMenuFechamento_Caixa.Id = 42
        Me.btnMenuFechamento_Caixa.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F))
        Me.btnMenuFechamento_Caixa.Name = "btnMenuFechamento_Caixa"
        '
        'btnMenuReimprimeCaixas
        '
        Me.btnMenuReimprimeCaixas.Caption = "Reimprime Fechamentos Antigos"
        Me.btnMenuReimprimeCaixas.Id = 43
        Me.btnMenuReimprimeCaixas.Name = "btnMenuReimprimeCaixas"
        '
        'btnMenuSangria
        '
        Me.btnMenuSangria.Caption = "Sangria"
        Me.btnMenuSangria.Id = 44
        Me.btnMenuSangria.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S))
        Me.btnMenuSangria.Name = "btnMenuSangria"
        '
        'btnMenuTroco_Extra
        '
        Me.btnMenuTroco_Extra.Caption = "Troco Extra"
        Me.btnMenuTroco_Extra.Id = 45
        Me.btnMenuTroco_Extra.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T))
        Me.btnMenuTroco_Extra.Name = "btnMenuTroco_Extra"
        '
        'btnMenuRetiradaCaixa
        '
        Me.btnMenuRetiradaCaixa.Caption = "Retirada de Caixa"
        Me.btnMenuRetiradaCaixa.Id = 46
        Me.btnMenuRetiradaCaixa.Name = "btnMenuRetiradaCaixa"
        '
        'btnMenuFiscalReducaoZ
        '
        Me.btnMenuFiscalReducaoZ.Caption = "Redução Z"
        Me.btnMenuFiscalReducaoZ.Id = 47
        Me.btnMenuFiscalReducaoZ.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z))
        Me.btnMenuFiscalReducaoZ.Name = "btnMenuFiscalReducaoZ"
        '
        'btnMenuFaturamento
        '
        Me.btnMenuFaturamento.Caption = "F&aturamento"
        Me.btnMenuFaturamento.Id = 60
        Me.btnMenuFaturamento.ImageIndex = 7
        Me.btnMenuFaturamento.Name = "btnMenuFaturamento"
        '
        'PbAssinada
        '
        Me.PbAssinada.Caption = "&Assinadas"
        Me.PbAssinada.Id = 66
        Me.PbAssinada.ImageIndex = 4
        Me.PbAssinada.Name = "PbAssinada"
        '
        'btnMenuCadastros
        '
        Me.btnMenuCadastros.Caption = "Cadastros"
        Me.btnMenuCadastros.Id = 70
        Me.btnMenuCadastros.ImageIndex = 5
        Me.btnMenuCadastros.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroClientes)})
        Me.btnMenuCadastros.Name = "btnMenuCadastros"
        Me.btnMenuCadastros.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCadastroClientes
        '
        Me.btnMenuCadastroClientes.Caption = "Cadastro de Clientes"
        Me.btnMenuCadastroClientes.Id = 71
        Me.btnMenuCadastroClientes.Name = "btnMenuCadastroClientes"
        '
        'btnMenuFim
        '
        Me.btnMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnMenuFim.Caption = "&Fim"
        Me.btnMenuFim.Id = 18
        Me.btnMenuFim.ImageIndex = 0
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(794, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 572)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 535)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 535)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuCaixa.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PbMenuConfiguracoes.Image.png")
        Me.imlMenu.Images.SetKeyName(4, "PbMenuAssinadas.Image.gif")
        Me.imlMenu.Images.SetKeyName(5, "PwBtCadastros.Image.png")
        Me.imlMenu.Images.SetKeyName(6, "PbMenuImpressos.Image.gif")
        Me.imlMenu.Images.SetKeyName(7, "Dinheiro_1531_2.gif")
        '
        'btnMenuImprime
        '
        Me.btnMenuImprime.Caption = "&Imprime Creditos"
        Me.btnMenuImprime.Id = 33
        Me.btnMenuImprime.Name = "btnMenuImprime"
        '
        'btnMenuImprimeProdutos
        '
        Me.btnMenuImprimeProdutos.Caption = "Imprime &Produtos do Promoter"
        Me.btnMenuImprimeProdutos.Id = 34
        Me.btnMenuImprimeProdutos.Name = "btnMenuImprimeProdutos"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Assinada"
        Me.BarButtonItem4.Id = 65
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
    End Sub

End Class
