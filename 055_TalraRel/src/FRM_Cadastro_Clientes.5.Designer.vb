Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'Label8
        '
        Me.Label8.TabIndex = 292
        Me.Label8.Text = "Setor"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeEmpresa
        '
        Me.txtNomeEmpresa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeEmpresa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtNomeEmpresa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeEmpresa.Foco = Controles.TextoNumerico.TipoGotFocus.T
        Me.txtNomeEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeEmpresa.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeEmpresa.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNomeEmpresa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNomeEmpresa.Location = New System.Drawing.Point(8, 80)
        Me.txtNomeEmpresa.MaxLength = 50
        Me.txtNomeEmpresa.Name = "txtNomeEmpresa"
        Me.txtNomeEmpresa.Size = New System.Drawing.Size(168, 20)
        Me.txtNomeEmpresa.TabIndex = 1
        Me.txtNomeEmpresa.Text = "EMPRESA EXEMPLO LTDA"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 12)
        Me.Label7.TabIndex = 290
        Me.Label7.Text = "Nome Empresa"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCNPJEmpresa
        '
        Me.txtCNPJEmpresa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJEmpresa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtCNPJEmpresa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJEmpresa.Foco = Controles.TextoNumerico.TipoGotFocus.T
        Me.txtCNPJEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJEmpresa.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJEmpresa.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
        Me.txtCNPJEmpresa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCNPJEmpresa.Location = New System.Drawing.Point(8, 40)
        Me.txtCNPJEmpresa.MaxLength = 30
        Me.txtCNPJEmpresa.Name = "txtCNPJEmpresa"
        Me.txtCNPJEmpresa.Size = New System.Drawing.Size(168, 20)
        Me.txtCNPJEmpresa.TabIndex = 0
        Me.txtCNPJEmpresa.Text = "12.345.678/0001-90"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 12)
        Me.Label6.TabIndex = 288
        Me.Label6.Text = "CNPJ Empresa"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(49, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(8, 16)
        Me.Label11.TabIndex = 298
        Me.Label11.Text = "-"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OutlookPanelAssinadas
        '
        Me.OutlookPanelAssinadas.Collapsed = True
        Me.OutlookPanelAssinadas.Controls.Add(Me.txtCodigoExterno)
        Me.OutlookPanelAssinadas.Controls.Add(Me.lblCodigoExterno)
        Me.OutlookPanelAssinadas.Controls.Add(Me.txtLimitePendura)
        Me.OutlookPanelAssinadas.Controls.Add(Me.lblLimitePendura)
        Me.OutlookPanelAssinadas.Controls.Add(Me.chkNaoAceitarPendura)
        Me.OutlookPanelAssinadas.Controls.Add(Me.txtSaldoAtual)
        Me.OutlookPanelAssinadas.Controls.Add(Me.lblSaldoAtual)
        Me.OutlookPanelAssinadas.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelAssinadas.Location = New System.Drawing.Point(0, 226)
        Me.OutlookPanelAssinadas.Name = "OutlookPanelAssinadas"
        Me.OutlookPanelAssinadas.Size = New System.Drawing.Size(202, 142)
        Me.OutlookPanelAssinadas.TabIndex = 3
        Me.OutlookPanelAssinadas.Text = "Assinadas"
        '
        'txtCodigoExterno
        '
        Me.txtCodigoExterno.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoExterno.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtCodigoExterno.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoExterno.Foco = Controles.TextoNumerico.TipoGotFocus.T
        Me.txtCodigoExterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoExterno.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoExterno.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCodigoExterno.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodigoExterno.Location = New System.Drawing.Point(8, 112)
        Me.txtCodigoExterno.MaxLength = 50
        Me.txtCodigoExterno.Name = "txtCodigoExterno"
        Me.txtCodigoExterno.Size = New System.Drawing.Size(168, 20)
        Me.txtCodigoExterno.TabIndex = 3
        Me.txtCodigoExterno.Text = "YB76444-47"
        '
        'lblCodigoExterno
        '
        Me.lblCodigoExterno.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoExterno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoExterno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoExterno.Location = New System.Drawing.Point(8, 94)
        Me.lblCodigoExterno.Name = "lblCodigoExterno"
        Me.lblCodigoExterno.Size = New System.Drawing.Size(104, 16)
        Me.lblCodigoExterno.TabIndex = 286
        Me.lblCodigoExterno.Text = "Código Externo"
        Me.lblCodigoExterno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLimitePendura
        '
        Me.txtLimitePendura.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimitePendura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtLimitePendura.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimitePendura.Foco = Controles.TextoNumerico.TipoGotFocus.T
        Me.txtLimitePendura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimitePendura.ForeColor = System.Drawing.Color.Navy
        Me.txtLimitePendura.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro
        Me.txtLimitePendura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtLimitePendura.Location = New System.Drawing.Point(96, 72)
        Me.txtLimitePendura.MaxLength = 8
        Me.txtLimitePendura.Name = "txtLimitePendura"
        Me.txtLimitePendura.Size = New System.Drawing.Size(64, 20)
        Me.txtLimitePendura.TabIndex = 2
        Me.txtLimitePendura.Text = "80,00"
        '
        'lblLimitePendura
        '
        Me.lblLimitePendura.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitePendura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimitePendura.Location = New System.Drawing.Point(96, 56)
        Me.lblLimitePendura.Name = "lblLimitePendura"
        Me.lblLimitePendura.Size = New System.Drawing.Size(64, 10)
        Me.lblLimitePendura.TabIndex = 284
        Me.lblLimitePendura.Text = "Limite (R$)"
        Me.lblLimitePendura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkNaoAceitarPendura
        '
        Me.chkNaoAceitarPendura.BackColor = System.Drawing.Color.Transparent
        Me.chkNaoAceitarPendura.Checked = True
        Me.chkNaoAceitarPendura.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNaoAceitarPendura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNaoAceitarPendura.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkNaoAceitarPendura.Image = Nothing
        Me.chkNaoAceitarPendura.Location = New System.Drawing.Point(8, 28)
        Me.chkNaoAceitarPendura.Name = "chkNaoAceitarPendura"
        Me.chkNaoAceitarPendura.Size = New System.Drawing.Size(160, 19)
        Me.chkNaoAceitarPendura.TabIndex = 0
        Me.chkNaoAceitarPendura.Text = "Bloquear Conta Assinada"
        '
        'txtSaldoAtual
        '
        Me.txtSaldoAtual.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldoAtual.BackColor = System.Drawing.Color.White
        Me.txtSaldoAtual.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtSaldoAtual.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldoAtual.Foco = Controles.TextoNumerico.TipoGotFocus.T
        Me.txtSaldoAtual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoAtual.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldoAtual.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro
        Me.txtSaldoAtual.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtSaldoAtual.Location = New System.Drawing.Point(8, 72)
        Me.txtSaldoAtual.MaxLength = 8
        Me.txtSaldoAtual.Name = "txtSaldoAtual"
        Me.txtSaldoAtual.ReadOnly = True
        Me.txtSaldoAtual.Size = New System.Drawing.Size(64, 20)
        Me.txtSaldoAtual.TabIndex = 1
        Me.txtSaldoAtual.TabStop = False
        Me.txtSaldoAtual.Text = "80,00"
        '
        'lblSaldoAtual
        '
        Me.lblSaldoAtual.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldoAtual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSaldoAtual.Location = New System.Drawing.Point(8, 56)
        Me.lblSaldoAtual.Name = "lblSaldoAtual"
        Me.lblSaldoAtual.Size = New System.Drawing.Size(80, 10)
        Me.lblSaldoAtual.TabIndex = 280
        Me.lblSaldoAtual.Text = "Saldo"
        Me.lblSaldoAtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutlookPanelFidelidade
        '
        Me.OutlookPanelFidelidade.Collapsed = True
        Me.OutlookPanelFidelidade.Controls.Add(Me.txtUltimaVisita)
        Me.OutlookPanelFidelidade.Controls.Add(Me.lblUltimaVisita)
        Me.OutlookPanelFidelidade.Controls.Add(Me.txtNoVisitas)
        Me.OutlookPanelFidelidade.Controls.Add(Me.lblNoVisitas)
        Me.OutlookPanelFidelidade.Controls.Add(Me.txtTaxaEntrega)
        Me.OutlookPanelFidelidade.Controls.Add(Me.lblPontosAcumulados)
        Me.OutlookPanelFidelidade.Controls.Add(Me.txtPontosAcumulados)
        Me.OutlookPanelFidelidade.Controls.Add(Me.txtPontosAtuais)
        Me.OutlookPanelFidelidade.Controls.Add(Me.lblPontosAtuais)
        Me.OutlookPanelFidelidade.Controls.Add(Me.lblTaxaEntrega)
        Me.OutlookPanelFidelidade.Controls.Add(Me.txtDesconto)
        Me.OutlookPanelFidelidade.Controls.Add(Me.lblDesconto)
        Me.OutlookPanelFidelidade.Controls.Add(Me.chkFidelidade)
        Me.OutlookPanelFidelidade.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelFidelidade.Location = New System.Drawing.Point(0, 44)
        Me.OutlookPanelFidelidade.Name = "OutlookPanelFidelidade"
        Me.OutlookPanelFidelidade.Size = New System.Drawing.Size(202, 182)
        Me.OutlookPanelFidelidade.TabIndex = 2
        Me.OutlookPanelFidelidade.Text = "Fidelidade"
        '
        'txtUltimaVisita
        '
        Me.txtUltimaVisita.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtUltimaVisita.BackColor = System.Drawing.Color.White
        Me.txtUltimaVisita.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtUltimaVisita.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUltimaVisita.Foco = Controles.TextoNumerico.TipoGotFocus.T
        Me.txtUltimaVisita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUltimaVisita.ForeColor = System.Drawing.Color.Navy
        Me.txtUltimaVisita.Formatacao = Controles.TextoNumerico.TipoFormatacao.DataHora
        Me.txtUltimaVisita.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUltimaVisita.Location = New System.Drawing.Point(104, 152)
        Me.txtUltimaVisita.MaxLength = 10
        Me.txtUltimaVisita.Name = "txtUltimaVisita"
        Me.txtUltimaVisita.ReadOnly = True
        Me.txtUltimaVisita.Size = New System.Drawing.Size(72, 20)
        Me.txtUltimaVisita.TabIndex = 6
        Me.txtUltimaVisita.Text = "10/10/2005"
        '
        'lblUltimaVisita
        '
        Me.lblUltimaVisita.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimaVisita.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUltimaVisita.Location = New System.Drawing.Point(104, 134)
        Me.lblUltimaVisita.Name = "lblUltimaVisita"
        Me.lblUltimaVisita.Size = New System.Drawing.Size(72, 16)
        Me.lblUltimaVisita.TabIndex = 289
        Me.lblUltimaVisita.Text = "Última Visita"
        Me.lblUltimaVisita.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNoVisitas
        '
        Me.txtNoVisitas.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNoVisitas.BackColor = System.Drawing.Color.White
        Me.txtNoVisitas.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtNoVisitas.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNoVisitas.Foco = Controles.TextoNumerico.TipoGotFocus.T
        Me.txtNoVisitas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoVisitas.ForeColor = System.Drawing.Color.Navy
        Me.txtNoVisitas.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtNoVisitas.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNoVisitas.Location = New System.Drawing.Point(8, 152)
        Me.txtNoVisitas.MaxLength = 8
        Me.txtNoVisitas.Name = "txtNoVisitas"
        Me.txtNoVisitas.ReadOnly = True
        Me.txtNoVisitas.Size = New System.Drawing.Size(72, 20)
        Me.txtNoVisitas.TabIndex = 5
        Me.txtNoVisitas.Text = "80,00"
        '
        'lblNoVisitas
        '
        Me.lblNoVisitas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoVisitas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNoVisitas.Location = New System.Drawing.Point(8, 136)
        Me.lblNoVisitas.Name = "lblNoVisitas"
        Me.lblNoVisitas.Size = New System.Drawing.Size(56, 10)
        Me.lblNoVisitas.TabIndex = 287
        Me.lblNoVisitas.Text = "Visita(s)"
        Me.lblNoVisitas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaEntrega.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtTaxaEntrega.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaEntrega.Foco = Controles.TextoNumerico.TipoGotFocus.T
        Me.txtTaxaEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaEntrega.ForeColor = System.Drawing.Color.Navy
        Me.txtTaxaEntrega.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro
        Me.txtTaxaEntrega.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(104, 72)
        Me.txtTaxaEntrega.MaxLength = 8
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(72, 20)
        Me.txtTaxaEntrega.TabIndex = 2
        Me.txtTaxaEntrega.Text = "80,00"
        '
        'lblPontosAcumulados
        '
        Me.lblPontosAcumulados.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPontosAcumulados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPontosAcumulados.Location = New System.Drawing.Point(104, 96)
        Me.lblPontosAcumulados.Name = "lblPontosAcumulados"
        Me.lblPontosAcumulados.Size = New System.Drawing.Size(72, 10)
        Me.lblPontosAcumulados.TabIndex = 284
        Me.lblPontosAcumulados.Text = "Acumulados"
        Me.lblPontosAcumulados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPontosAcumulados
        '
        Me.txtPontosAcumulados.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontosAcumulados.BackColor = System.Drawing.Color.White
        Me.txtPontosAcumulados.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtPontosAcumulados.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontosAcumulados.Foco = Controles.TextoNumerico.TipoGotFocus.T
        Me.txtPontosAcumulados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPontosAcumulados.ForeColor = System.Drawing.Color.Navy
        Me.txtPontosAcumulados.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPontosAcumulados.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPontosAcumulados.Location = New System.Drawing.Point(104, 112)
        Me.txtPontosAcumulados.MaxLength = 10
        Me.txtPontosAcumulados.Name = "txtPontosAcumulados"
        Me.txtPontosAcumulados.ReadOnly = True
        Me.txtPontosAcumulados.Size = New System.Drawing.Size(72, 20)
        Me.txtPontosAcumulados.TabIndex = 4
        Me.txtPontosAcumulados.Text = "100"
        '
        'txtPontosAtuais
        '
        Me.txtPontosAtuais.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontosAtuais.BackColor = System.Drawing.Color.White
        Me.txtPontosAtuais.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtPontosAtuais.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontosAtuais.Foco = Controles.TextoNumerico.TipoGotFocus.T
        Me.txtPontosAtuais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPontosAtuais.ForeColor = System.Drawing.Color.Navy
        Me.txtPontosAtuais.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPontosAtuais.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPontosAtuais.Location = New System.Drawing.Point(8, 112)
        Me.txtPontosAtuais.MaxLength = 10
        Me.txtPontosAtuais.Name = "txtPontosAtuais"
        Me.txtPontosAtuais.ReadOnly = True
        Me.txtPontosAtuais.Size = New System.Drawing.Size(72, 20)
        Me.txtPontosAtuais.TabIndex = 3
        Me.txtPontosAtuais.Text = "10"
        '
        'lblPontosAtuais
        '
        Me.lblPontosAtuais.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPontosAtuais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPontosAtuais.Location = New System.Drawing.Point(8, 96)
        Me.lblPontosAtuais.Name = "lblPontosAtuais"
        Me.lblPontosAtuais.Size = New System.Drawing.Size(88, 10)
        Me.lblPontosAtuais.TabIndex = 282
        Me.lblPontosAtuais.Text = "Pontos Atuais"
        Me.lblPontosAtuais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTaxaEntrega
        '
        Me.lblTaxaEntrega.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxaEntrega.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTaxaEntrega.Location = New System.Drawing.Point(104, 56)
        Me.lblTaxaEntrega.Name = "lblTaxaEntrega"
        Me.lblTaxaEntrega.Size = New System.Drawing.Size(72, 10)
        Me.lblTaxaEntrega.TabIndex = 280
        Me.lblTaxaEntrega.Text = "Taxa Entrega"
        Me.lblTaxaEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDesconto
        '
        Me.txtDesconto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDesconto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtDesconto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDesconto.Foco = Controles.TextoNumerico.TipoGotFocus.T
        Me.txtDesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesconto.ForeColor = System.Drawing.Color.Navy
        Me.txtDesconto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro
        Me.txtDesconto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtDesconto.Location = New System.Drawing.Point(8, 72)
        Me.txtDesconto.MaxLength = 5
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.Size = New System.Drawing.Size(72, 20)
        Me.txtDesconto.TabIndex = 1
        Me.txtDesconto.Text = "80,00"
        '
        'lblDesconto
        '
        Me.lblDesconto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesconto.Location = New System.Drawing.Point(8, 56)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Size = New System.Drawing.Size(80, 10)
        Me.lblDesconto.TabIndex = 278
        Me.lblDesconto.Text = "Desconto (%)"
        Me.lblDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkFidelidade
        '
        Me.chkFidelidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFidelidade.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkFidelidade.Image = Nothing
        Me.chkFidelidade.Location = New System.Drawing.Point(8, 28)
        Me.chkFidelidade.Name = "chkFidelidade"
        Me.chkFidelidade.Size = New System.Drawing.Size(152, 19)
        Me.chkFidelidade.TabIndex = 0
        Me.chkFidelidade.Text = "Programa de Fidelidade"
        '
        'OutlookPanelAdicionais
        '
        Me.OutlookPanelAdicionais.Collapsed = False
        Me.OutlookPanelAdicionais.Controls.Add(Me.cbTipoMoradia)
        Me.OutlookPanelAdicionais.Controls.Add(Me.Label5)
        Me.OutlookPanelAdicionais.Controls.Add(Me.cbTipoMidia)
        Me.OutlookPanelAdicionais.Controls.Add(Me.Label4)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtLoja)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblLoja)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtEmail)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblEmail)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtWWW)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblWWW)
        Me.OutlookPanelAdicionais.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelAdicionais.Location = New System.Drawing.Point(0, 22)
        Me.OutlookPanelAdicionais.Name = "OutlookPanelAdicionais"
        Me.OutlookPanelAdicionais.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelAdicionais.TabIndex = 1
        Me.OutlookPanelAdicionais.Text = "Adicionais"
        '
        'cbTipoMoradia
        '
        Me.cbTipoMoradia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoMoradia.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoMoradia.Items.AddRange(New Object() {"", "CASA", "APARTAMENTO", "EMPRESA"})
        Me.cbTipoMoradia.Location = New System.Drawing.Point(8, 160)
        Me.cbTipoMoradia.MaxLength = 2
        Me.cbTipoMoradia.Name = "cbTipoMoradia"
        Me.cbTipoMoradia.Size = New System.Drawing.Size(168, 21)
        Me.cbTipoMoradia.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 12)
        Me.Label5.TabIndex = 278
        Me.Label5.Text = "Tipo Moradia"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipoMidia
        '
        Me.cbTipoMidia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoMidia.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoMidia.Location = New System.Drawing.Point(8, 120)
        Me.cbTipoMidia.MaxLength = 2
        Me.cbTipoMidia.Name = "cbTipoMidia"
        Me.cbTipoMidia.Size = New System.Drawing.Size(168, 21)
        Me.cbTipoMidia.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 12)
        Me.Label4.TabIndex = 276
        Me.Label4.Text = "Conheceu como ?"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLoja
        '
        Me.txtLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLoja.BackColor = System.Drawing.Color.White
        Me.txtLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtLoja.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLoja.Foco = Controles.TextoNumerico.TipoGotFocus.T
        Me.txtLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtLoja.Location = New System.Drawing.Point(8, 200)
        Me.txtLoja.MaxLength = 8
        Me.txtLoja.Name = "txtLoja"
        Me.txtLoja.ReadOnly = True
        Me.txtLoja.Size = New System.Drawing.Size(120, 20)
        Me.txtLoja.TabIndex = 4
        Me.txtLoja.Text = ""
        '
        'lblLoja
        '
        Me.lblLoja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoja.Location = New System.Drawing.Point(8, 184)
        Me.lblLoja.Name = "lblLoja"
        Me.lblLoja.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLoja.Size = New System.Drawing.Size(104, 12)
        Me.lblLoja.TabIndex = 274
        Me.lblLoja.Text = "Loja"
        Me.lblLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtEmail.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmail.Foco = Controles.TextoNumerico.TipoGotFocus.T
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Navy
        Me.txtEmail.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtEmail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtEmail.Location = New System.Drawing.Point(8, 40)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(168, 20)
        Me.txtEmail.TabIndex = 0
        Me.txtEmail.Tag = "OBRIGATORIO"
        Me.txtEmail.Text = "contato@empresa.example"
        '
        'lblEmail
        '
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmail.Location = New System.Drawing.Point(8, 24)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(72, 12)
        Me.lblEmail.TabIndex = 272
        Me.lblEmail.Text = "E-mail"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutlookPanelPessoa
        '
        Me.OutlookPanelPessoa.Collapsed = False
        Me.OutlookPanelPessoa.Controls.Add(Me.lblRG)
        Me.OutlookPanelPessoa.Controls.Add(Me.txtRG)
        Me.OutlookPanelPessoa.Controls.Add(Me.txtCPF)
        Me.OutlookPanelPessoa.Controls.Add(Me.lblCPF)
        Me.OutlookPanelPessoa.Controls.Add(Me.txtCNPJ)
        Me.OutlookPanelPessoa.Controls.Add(Me.lblCNPJ)
        Me.OutlookPanelPessoa.Controls.Add(Me.txtIE)
        Me.OutlookPanelPessoa.Controls.Add(Me.lblIE)
        Me.OutlookPanelPessoa.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPessoa.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPessoa.Name = "OutlookPanelPessoa"
        Me.OutlookPanelPessoa.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelPessoa.TabIndex = 0
    End Sub

#End Region

End Class
