Partial Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'txtValorSeguro
        '
        Me.txtValorSeguro.Location = New System.Drawing.Point(128, 85)
        Me.txtValorSeguro.MaxLength = 13
        Me.txtValorSeguro.MostrarMensagem = True
        Me.txtValorSeguro.Name = "txtValorSeguro"
        Me.txtValorSeguro.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtValorSeguro.Size = New System.Drawing.Size(88, 20)
        Me.txtValorSeguro.TabIndex = 6
        Me.txtValorSeguro.Tag = "OBRIGATORIO"
        Me.txtValorSeguro.Text = "0,00"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(128, 69)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 12)
        Me.Label21.TabIndex = 299
        Me.Label21.Text = "Valor do Seguro"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorFrete
        '
        Me.txtValorFrete.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorFrete.BackColor = System.Drawing.Color.White
        Me.txtValorFrete.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtValorFrete.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorFrete.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValorFrete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorFrete.ForeColor = System.Drawing.Color.Navy
        Me.txtValorFrete.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moedas
        Me.txtValorFrete.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtValorFrete.Location = New System.Drawing.Point(16, 85)
        Me.txtValorFrete.MaxLength = 13
        Me.txtValorFrete.MostrarMensagem = True
        Me.txtValorFrete.Name = "txtValorFrete"
        Me.txtValorFrete.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtValorFrete.Size = New System.Drawing.Size(96, 20)
        Me.txtValorFrete.TabIndex = 5
        Me.txtValorFrete.Tag = "OBRIGATORIO"
        Me.txtValorFrete.Text = "0,00"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(16, 69)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(104, 12)
        Me.Label22.TabIndex = 297
        Me.Label22.Text = "Valor do Frete"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalProdutos
        '
        Me.txtTotalProdutos.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalProdutos.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtTotalProdutos.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão_Trancado
        Me.txtTotalProdutos.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalProdutos.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtTotalProdutos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalProdutos.ForeColor = System.Drawing.Color.Lavender
        Me.txtTotalProdutos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moedas
        Me.txtTotalProdutos.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtTotalProdutos.Location = New System.Drawing.Point(464, 40)
        Me.txtTotalProdutos.MaxLength = 13
        Me.txtTotalProdutos.MostrarMensagem = True
        Me.txtTotalProdutos.Name = "txtTotalProdutos"
        Me.txtTotalProdutos.ReadOnly = True
        Me.txtTotalProdutos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTotalProdutos.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalProdutos.TabIndex = 4
        Me.txtTotalProdutos.TabStop = False
        Me.txtTotalProdutos.Tag = "OBRIGATORIO"
        Me.txtTotalProdutos.Text = "0,00"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(464, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 12)
        Me.Label17.TabIndex = 295
        Me.Label17.Text = "Total de Produtos"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorICMSST
        '
        Me.txtValorICMSST.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMSST.BackColor = System.Drawing.Color.White
        Me.txtValorICMSST.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtValorICMSST.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMSST.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValorICMSST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorICMSST.ForeColor = System.Drawing.Color.Navy
        Me.txtValorICMSST.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moedas
        Me.txtValorICMSST.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtValorICMSST.Location = New System.Drawing.Point(352, 40)
        Me.txtValorICMSST.MaxLength = 13
        Me.txtValorICMSST.MostrarMensagem = True
        Me.txtValorICMSST.Name = "txtValorICMSST"
        Me.txtValorICMSST.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtValorICMSST.Size = New System.Drawing.Size(96, 20)
        Me.txtValorICMSST.TabIndex = 3
        Me.txtValorICMSST.Tag = "OBRIGATORIO"
        Me.txtValorICMSST.Text = "0,00"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(352, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 12)
        Me.Label16.TabIndex = 293
        Me.Label16.Text = "Valor ICMS ST"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBaseICMSST
        '
        Me.txtBaseICMSST.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseICMSST.BackColor = System.Drawing.Color.White
        Me.txtBaseICMSST.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtBaseICMSST.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseICMSST.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtBaseICMSST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseICMSST.ForeColor = System.Drawing.Color.Navy
        Me.txtBaseICMSST.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moedas
        Me.txtBaseICMSST.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtBaseICMSST.Location = New System.Drawing.Point(232, 40)
        Me.txtBaseICMSST.MaxLength = 13
        Me.txtBaseICMSST.MostrarMensagem = True
        Me.txtBaseICMSST.Name = "txtBaseICMSST"
        Me.txtBaseICMSST.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBaseICMSST.Size = New System.Drawing.Size(104, 20)
        Me.txtBaseICMSST.TabIndex = 2
        Me.txtBaseICMSST.Tag = "OBRIGATORIO"
        Me.txtBaseICMSST.Text = "0,00"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(232, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(121, 12)
        Me.Label14.TabIndex = 291
        Me.Label14.Text = "Base Cálculo ICMS ST"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorICMS
        '
        Me.txtValorICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMS.BackColor = System.Drawing.Color.White
        Me.txtValorICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtValorICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValorICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtValorICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moedas
        Me.txtValorICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtValorICMS.Location = New System.Drawing.Point(128, 40)
        Me.txtValorICMS.MaxLength = 13
        Me.txtValorICMS.MostrarMensagem = True
        Me.txtValorICMS.Name = "txtValorICMS"
        Me.txtValorICMS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtValorICMS.Size = New System.Drawing.Size(88, 20)
        Me.txtValorICMS.TabIndex = 1
        Me.txtValorICMS.Tag = "OBRIGATORIO"
        Me.txtValorICMS.Text = "0,00"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(128, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 12)
        Me.Label13.TabIndex = 289
        Me.Label13.Text = "Valor ICMS"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBaseICMS
        '
        Me.txtBaseICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseICMS.BackColor = System.Drawing.Color.White
        Me.txtBaseICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtBaseICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtBaseICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtBaseICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moedas
        Me.txtBaseICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtBaseICMS.Location = New System.Drawing.Point(16, 40)
        Me.txtBaseICMS.MaxLength = 13
        Me.txtBaseICMS.MostrarMensagem = True
        Me.txtBaseICMS.Name = "txtBaseICMS"
        Me.txtBaseICMS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBaseICMS.Size = New System.Drawing.Size(96, 20)
        Me.txtBaseICMS.TabIndex = 0
        Me.txtBaseICMS.Tag = "OBRIGATORIO"
        Me.txtBaseICMS.Text = "0,00"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(16, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 12)
        Me.Label15.TabIndex = 287
        Me.Label15.Text = "Base Cálculo ICMS"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RdTipoPedido)
        Me.GroupBox1.Controls.Add(Me.txtCodigoFornecedor)
        Me.GroupBox1.Controls.Add(Me.txtEstadoFornecedor)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtInscricaoFornecedor)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblFornecedor)
        Me.GroupBox1.Controls.Add(Me.txtCNPJFornecedor)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtFornecedor)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(568, 64)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Dados Fornecedor"
        '
        'RdTipoPedido
        '
        Me.RdTipoPedido.Location = New System.Drawing.Point(8, 30)
        Me.RdTipoPedido.Name = "RdTipoPedido"
        Me.RdTipoPedido.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RdTipoPedido.Properties.Appearance.Options.UseBackColor = True
        Me.RdTipoPedido.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RdTipoPedido.Properties.Columns = 2
        Me.RdTipoPedido.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Pedido", "Pedido"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Avulso", "Avulso")})
        Me.RdTipoPedido.Size = New System.Drawing.Size(136, 20)
        Me.RdTipoPedido.TabIndex = 0
        '
        'txtCodigoFornecedor
        '
        Me.txtCodigoFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoFornecedor.BackColor = System.Drawing.Color.White
        Me.txtCodigoFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtCodigoFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCodigoFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCodigoFornecedor.Location = New System.Drawing.Point(152, 32)
        Me.txtCodigoFornecedor.MaxLength = 100
        Me.txtCodigoFornecedor.MostrarMensagem = True
        Me.txtCodigoFornecedor.Name = "txtCodigoFornecedor"
        Me.txtCodigoFornecedor.ReadOnly = True
        Me.txtCodigoFornecedor.Size = New System.Drawing.Size(32, 20)
        Me.txtCodigoFornecedor.TabIndex = 5
        Me.txtCodigoFornecedor.TabStop = False
        Me.txtCodigoFornecedor.Tag = "OBRIGATORIO"
        Me.txtCodigoFornecedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCodigoFornecedor.Visible = False
        '
        'txtEstadoFornecedor
        '
        Me.txtEstadoFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEstadoFornecedor.BackColor = System.Drawing.Color.White
        Me.txtEstadoFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtEstadoFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEstadoFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtEstadoFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstadoFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtEstadoFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtEstadoFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtEstadoFornecedor.Location = New System.Drawing.Point(524, 32)
        Me.txtEstadoFornecedor.MaxLength = 2
        Me.txtEstadoFornecedor.MostrarMensagem = True
        Me.txtEstadoFornecedor.Name = "txtEstadoFornecedor"
        Me.txtEstadoFornecedor.ReadOnly = True
        Me.txtEstadoFornecedor.Size = New System.Drawing.Size(32, 20)
        Me.txtEstadoFornecedor.TabIndex = 4
        Me.txtEstadoFornecedor.TabStop = False
        Me.txtEstadoFornecedor.Tag = "OBRIGATORIO"
        Me.txtEstadoFornecedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(524, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 12)
        Me.Label6.TabIndex = 287
        Me.Label6.Text = "UF"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInscricaoFornecedor
        '
        Me.txtInscricaoFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtInscricaoFornecedor.BackColor = System.Drawing.Color.White
        Me.txtInscricaoFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtInscricaoFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtInscricaoFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtInscricaoFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInscricaoFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtInscricaoFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtInscricaoFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtInscricaoFornecedor.Location = New System.Drawing.Point(424, 32)
        Me.txtInscricaoFornecedor.MaxLength = 50
        Me.txtInscricaoFornecedor.MostrarMensagem = True
        Me.txtInscricaoFornecedor.Name = "txtInscricaoFornecedor"
        Me.txtInscricaoFornecedor.ReadOnly = True
        Me.txtInscricaoFornecedor.Size = New System.Drawing.Size(92, 20)
        Me.txtInscricaoFornecedor.TabIndex = 3
        Me.txtInscricaoFornecedor.TabStop = False
        Me.txtInscricaoFornecedor.Tag = "OBRIGATORIO"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(424, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 12)
        Me.Label5.TabIndex = 285
        Me.Label5.Text = "Inscrição Estadual"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFornecedor
        '
        Me.lblFornecedor.BackColor = System.Drawing.Color.Transparent
        Me.lblFornecedor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFornecedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFornecedor.Location = New System.Drawing.Point(152, 16)
        Me.lblFornecedor.Name = "lblFornecedor"
        Me.lblFornecedor.Size = New System.Drawing.Size(72, 12)
        Me.lblFornecedor.TabIndex = 280
        Me.lblFornecedor.Text = "Fornecedor"
        Me.lblFornecedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCNPJFornecedor
        '
        Me.txtCNPJFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJFornecedor.BackColor = System.Drawing.Color.White
        Me.txtCNPJFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtCNPJFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCNPJFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCNPJFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCNPJFornecedor.Location = New System.Drawing.Point(314, 32)
        Me.txtCNPJFornecedor.MaxLength = 50
        Me.txtCNPJFornecedor.MostrarMensagem = True
        Me.txtCNPJFornecedor.Name = "txtCNPJFornecedor"
        Me.txtCNPJFornecedor.ReadOnly = True
        Me.txtCNPJFornecedor.Size = New System.Drawing.Size(101, 20)
        Me.txtCNPJFornecedor.TabIndex = 2
        Me.txtCNPJFornecedor.TabStop = False
        Me.txtCNPJFornecedor.Tag = "OBRIGATORIO"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(314, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 12)
        Me.Label1.TabIndex = 283
        Me.Label1.Text = "CNPJ/CPF"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFornecedor
        '
        Me.txtFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFornecedor.BackColor = System.Drawing.Color.White
        Me.txtFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtFornecedor.Location = New System.Drawing.Point(152, 32)
        Me.txtFornecedor.MaxLength = 100
        Me.txtFornecedor.MostrarMensagem = True
        Me.txtFornecedor.Name = "txtFornecedor"
        Me.txtFornecedor.Size = New System.Drawing.Size(151, 20)
        Me.txtFornecedor.TabIndex = 1
        Me.txtFornecedor.Tag = "OBRIGATORIO"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Controls.Add(Me.txtDataPedido)
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Controls.Add(Me.txtCodigoLoja)
        Me.GroupBox7.Controls.Add(Me.txtLoja)
        Me.GroupBox7.Controls.Add(Me.lblLoja)
        Me.GroupBox7.Controls.Add(Me.chkBonificado)
        Me.GroupBox7.Controls.Add(Me.txtNumeroPedidoEncomenda)
        Me.GroupBox7.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox7.Location = New System.Drawing.Point(584, 14)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(392, 64)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = " Pedido"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(88, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(56, 12)
        Me.Label30.TabIndex = 297
        Me.Label30.Text = "Pedido"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataPedido
        '
        Me.txtDataPedido.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataPedido.BackColor = System.Drawing.Color.White
        Me.txtDataPedido.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtDataPedido.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataPedido.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDataPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataPedido.ForeColor = System.Drawing.Color.Navy
        Me.txtDataPedido.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataPedido.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtDataPedido.Location = New System.Drawing.Point(16, 32)
        Me.txtDataPedido.MaxLength = 10
        Me.txtDataPedido.MostrarMensagem = True
        Me.txtDataPedido.Name = "txtDataPedido"
        Me.txtDataPedido.ReadOnly = True
        Me.txtDataPedido.Size = New System.Drawing.Size(64, 20)
        Me.txtDataPedido.TabIndex = 6
        Me.txtDataPedido.TabStop = False
        Me.txtDataPedido.Text = "10/10/2005"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(16, 16)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 12)
        Me.Label29.TabIndex = 295
        Me.Label29.Text = "Data Pedido"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoLoja
        '
        Me.txtCodigoLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoLoja.BackColor = System.Drawing.Color.White
        Me.txtCodigoLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtCodigoLoja.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoLoja.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCodigoLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCodigoLoja.Location = New System.Drawing.Point(240, 32)
        Me.txtCodigoLoja.MaxLength = 100
        Me.txtCodigoLoja.MostrarMensagem = True
        Me.txtCodigoLoja.Name = "txtCodigoLoja"
        Me.txtCodigoLoja.ReadOnly = True
        Me.txtCodigoLoja.Size = New System.Drawing.Size(44, 20)
        Me.txtCodigoLoja.TabIndex = 9
        Me.txtCodigoLoja.TabStop = False
        Me.txtCodigoLoja.Tag = "OBRIGATORIO"
        '
        'txtLoja
        '
        Me.txtLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLoja.BackColor = System.Drawing.Color.White
        Me.txtLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtLoja.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLoja.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtLoja.Location = New System.Drawing.Point(290, 32)
        Me.txtLoja.MaxLength = 100
        Me.txtLoja.MostrarMensagem = True
        Me.txtLoja.Name = "txtLoja"
        Me.txtLoja.ReadOnly = True
        Me.txtLoja.Size = New System.Drawing.Size(96, 20)
        Me.txtLoja.TabIndex = 10
        Me.txtLoja.TabStop = False
        Me.txtLoja.Tag = "OBRIGATORIO"
        '
        'lblLoja
        '
        Me.lblLoja.BackColor = System.Drawing.Color.Transparent
        Me.lblLoja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoja.Location = New System.Drawing.Point(240, 16)
        Me.lblLoja.Name = "lblLoja"
        Me.lblLoja.Size = New System.Drawing.Size(45, 12)
        Me.lblLoja.TabIndex = 293
        Me.lblLoja.Text = "Loja"
        Me.lblLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkBonificado
        '
        Me.chkBonificado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBonificado.ForeColor = System.Drawing.Color.Navy
        Me.chkBonificado.Image = Nothing
        Me.chkBonificado.Location = New System.Drawing.Point(157, 33)
        Me.chkBonificado.Name = "chkBonificado"
        Me.chkBonificado.Size = New System.Drawing.Size(76, 19)
        Me.chkBonificado.TabIndex = 8
        Me.chkBonificado.Text = "Bonificada"
        '
        'txtNumeroPedidoEncomenda
        '
        Me.txtNumeroPedidoEncomenda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroPedidoEncomenda.BackColor = System.Drawing.Color.White
        Me.txtNumeroPedidoEncomenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtNumeroPedidoEncomenda.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroPedidoEncomenda.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNumeroPedidoEncomenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroPedidoEncomenda.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroPedidoEncomenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumeroPedidoEncomenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtNumeroPedidoEncomenda.Location = New System.Drawing.Point(88, 32)
        Me.txtNumeroPedidoEncomenda.MaxLength = 100
        Me.txtNumeroPedidoEncomenda.MostrarMensagem = True
        Me.txtNumeroPedidoEncomenda.Name = "txtNumeroPedidoEncomenda"
        Me.txtNumeroPedidoEncomenda.ReadOnly = True
        Me.txtNumeroPedidoEncomenda.Size = New System.Drawing.Size(56, 20)
        Me.txtNumeroPedidoEncomenda.TabIndex = 7
        Me.txtNumeroPedidoEncomenda.TabStop = False
        Me.txtNumeroPedidoEncomenda.Tag = "OBRIGATORIO"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.txtPlano2)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.txtPlano1)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.txtPedido)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.txtDataVencimento)
        Me.GroupBox6.Controls.Add(Me.DtVencimentoVarios)
        Me.GroupBox6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox6.Location = New System.Drawing.Point(584, 86)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(392, 114)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = " Contas a Pagar"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(320, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 12)
        Me.Label11.TabIndex = 297
        Me.Label11.Text = "Nº Pedido"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlano2
        '
        Me.txtPlano2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano2.BackColor = System.Drawing.Color.White
        Me.txtPlano2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtPlano2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano2.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtPlano2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano2.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtPlano2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtPlano2.Location = New System.Drawing.Point(211, 40)
        Me.txtPlano2.MaxLength = 100
        Me.txtPlano2.MostrarMensagem = True
        Me.txtPlano2.Name = "txtPlano2"
        Me.txtPlano2.ReadOnly = True
        Me.txtPlano2.Size = New System.Drawing.Size(92, 20)
        Me.txtPlano2.TabIndex = 2
        Me.txtPlano2.Tag = "OBRIGATORIO"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(211, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 12)
        Me.Label10.TabIndex = 295
        Me.Label10.Text = "Plano de Contas 2"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlano1
        '
        Me.txtPlano1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano1.BackColor = System.Drawing.Color.White
        Me.txtPlano1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtPlano1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano1.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtPlano1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano1.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtPlano1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtPlano1.Location = New System.Drawing.Point(101, 40)
        Me.txtPlano1.MaxLength = 100
        Me.txtPlano1.MostrarMensagem = True
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.ReadOnly = True
        Me.txtPlano1.Size = New System.Drawing.Size(96, 20)
        Me.txtPlano1.TabIndex = 1
        Me.txtPlano1.Tag = "OBRIGATORIO"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(101, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 12)
        Me.Label9.TabIndex = 293
        Me.Label9.Text = "Plano de Contas"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPedido
        '
        Me.txtPedido.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPedido.BackColor = System.Drawing.Color.White
        Me.txtPedido.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtPedido.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPedido.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPedido.ForeColor = System.Drawing.Color.Navy
        Me.txtPedido.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numeros
        Me.txtPedido.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtPedido.Location = New System.Drawing.Point(320, 40)
        Me.txtPedido.MaxLength = 100
        Me.txtPedido.MostrarMensagem = True
        Me.txtPedido.Name = "txtPedido"
        Me.txtPedido.ReadOnly = True
        Me.txtPedido.Size = New System.Drawing.Size(53, 20)
        Me.txtPedido.TabIndex = 3
        Me.txtPedido.TabStop = False
        Me.txtPedido.Tag = "OBRIGATORIO"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 12)
        Me.Label7.TabIndex = 291
        Me.Label7.Text = "Data Vcto"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataVencimento
        '
        Me.txtDataVencimento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataVencimento.BackColor = System.Drawing.Color.White
        Me.txtDataVencimento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtDataVencimento.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataVencimento.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDataVencimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataVencimento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataVencimento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataVencimento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtDataVencimento.Location = New System.Drawing.Point(16, 40)
        Me.txtDataVencimento.MaxLength = 10
        Me.txtDataVencimento.MostrarMensagem = True
        Me.txtDataVencimento.Name = "txtDataVencimento"
        Me.txtDataVencimento.Size = New System.Drawing.Size(72, 20)
        Me.txtDataVencimento.TabIndex = 0
        Me.txtDataVencimento.Text = "10/10/2005"
        '
        'DtVencimentoVarios
        '
        Me.DtVencimentoVarios.EditValue = New Date(2006, 1, 4, 23, 59, 57, 968)
        Me.DtVencimentoVarios.Location = New System.Drawing.Point(16, 40)
        Me.DtVencimentoVarios.Name = "DtVencimentoVarios"
        Me.DtVencimentoVarios.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DtVencimentoVarios.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.DtVencimentoVarios.Properties.Appearance.Options.UseFont = True
        Me.DtVencimentoVarios.Properties.Appearance.Options.UseForeColor = True
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.Options.UseBackColor = True
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.Options.UseBorderColor = True
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.Options.UseFont = True
        Me.DtVencimentoVarios.Properties.AppearanceDropDown.Options.UseForeColor = True
        Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.DtVencimentoVarios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        Me.DtVencimentoVarios.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Data Vencimento", "Vcto", 60, DevExpress.Utils.FormatType.DateTime, "d", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Valor", "Valor", 70, DevExpress.Utils.FormatType.Numeric, "n2", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Documento", 60, "Doc"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Histórico", 100, "Histórico")})
        Me.DtVencimentoVarios.Properties.DisplayMember = "Data Vencimento"
        Me.DtVencimentoVarios.Properties.DropDownRows = 10
        Me.DtVencimentoVarios.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.DtVencimentoVarios.Properties.NullText = ""
        Me.DtVencimentoVarios.Properties.PopupWidth = 300
    End Sub

End Class
