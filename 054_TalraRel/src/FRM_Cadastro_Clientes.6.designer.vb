Partial Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇĂO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.
    'Năo o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'txtNomeEmpresa
        '
        Me.txtNomeEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeEmpresa.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeEmpresa.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNomeEmpresa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtNomeEmpresa.Location = New System.Drawing.Point(8, 80)
        Me.txtNomeEmpresa.MaxLength = 50
        Me.txtNomeEmpresa.MostrarMensagem = True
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
        Me.txtCNPJEmpresa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtCNPJEmpresa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJEmpresa.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtCNPJEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJEmpresa.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJEmpresa.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
        Me.txtCNPJEmpresa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtCNPJEmpresa.Location = New System.Drawing.Point(8, 40)
        Me.txtCNPJEmpresa.MaxLength = 30
        Me.txtCNPJEmpresa.MostrarMensagem = True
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
        Me.OutlookPanelAssinadas.Collapsed = False
        Me.OutlookPanelAssinadas.Controls.Add(Me.lblCPFNota)
        Me.OutlookPanelAssinadas.Controls.Add(Me.cbCPFNota)
        Me.OutlookPanelAssinadas.Controls.Add(Me.txtCodigoExterno)
        Me.OutlookPanelAssinadas.Controls.Add(Me.lblCodigoExterno)
        Me.OutlookPanelAssinadas.Controls.Add(Me.txtLimitePendura)
        Me.OutlookPanelAssinadas.Controls.Add(Me.lblLimitePendura)
        Me.OutlookPanelAssinadas.Controls.Add(Me.chkNaoAceitarPendura)
        Me.OutlookPanelAssinadas.Controls.Add(Me.txtSaldoAtual)
        Me.OutlookPanelAssinadas.Controls.Add(Me.lblSaldoAtual)
        Me.OutlookPanelAssinadas.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelAssinadas.Location = New System.Drawing.Point(0, 66)
        Me.OutlookPanelAssinadas.Name = "OutlookPanelAssinadas"
        Me.OutlookPanelAssinadas.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelAssinadas.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelAssinadas.TabIndex = 3
        Me.OutlookPanelAssinadas.Text = "Assinadas"
        '
        'lblCPFNota
        '
        Me.lblCPFNota.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPFNota.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCPFNota.Location = New System.Drawing.Point(8, 56)
        Me.lblCPFNota.Name = "lblCPFNota"
        Me.lblCPFNota.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCPFNota.Size = New System.Drawing.Size(104, 12)
        Me.lblCPFNota.TabIndex = 288
        Me.lblCPFNota.Text = "CPF na Nota"
        Me.lblCPFNota.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCPFNota
        '
        Me.cbCPFNota.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCPFNota.ForeColor = System.Drawing.Color.Navy
        Me.cbCPFNota.Items.AddRange(New Object() {"Perguntar", "Sempre", "Nunca"})
        Me.cbCPFNota.Location = New System.Drawing.Point(8, 72)
        Me.cbCPFNota.Name = "cbCPFNota"
        Me.cbCPFNota.Size = New System.Drawing.Size(168, 22)
        Me.cbCPFNota.TabIndex = 287
        '
        'txtCodigoExterno
        '
        Me.txtCodigoExterno.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoExterno.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtCodigoExterno.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoExterno.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtCodigoExterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoExterno.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoExterno.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCodigoExterno.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtCodigoExterno.Location = New System.Drawing.Point(8, 156)
        Me.txtCodigoExterno.MaxLength = 50
        Me.txtCodigoExterno.MostrarMensagem = True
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
        Me.lblCodigoExterno.Location = New System.Drawing.Point(8, 138)
        Me.lblCodigoExterno.Name = "lblCodigoExterno"
        Me.lblCodigoExterno.Size = New System.Drawing.Size(104, 16)
        Me.lblCodigoExterno.TabIndex = 286
        Me.lblCodigoExterno.Text = "Código Externo"
        Me.lblCodigoExterno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLimitePendura
        '
        Me.txtLimitePendura.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimitePendura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtLimitePendura.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimitePendura.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtLimitePendura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimitePendura.ForeColor = System.Drawing.Color.Navy
        Me.txtLimitePendura.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3Digitos
        Me.txtLimitePendura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtLimitePendura.Location = New System.Drawing.Point(96, 116)
        Me.txtLimitePendura.MaxLength = 8
        Me.txtLimitePendura.MostrarMensagem = True
        Me.txtLimitePendura.Name = "txtLimitePendura"
        Me.txtLimitePendura.Size = New System.Drawing.Size(64, 20)
        Me.txtLimitePendura.TabIndex = 2
        Me.txtLimitePendura.Text = "80,00"
        '
        'lblLimitePendura
        '
        Me.lblLimitePendura.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitePendura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimitePendura.Location = New System.Drawing.Point(96, 100)
        Me.lblLimitePendura.Name = "lblLimitePendura"
        Me.lblLimitePendura.Size = New System.Drawing.Size(64, 16)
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
        Me.chkNaoAceitarPendura.UseVisualStyleBackColor = False
        '
        'txtSaldoAtual
        '
        Me.txtSaldoAtual.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldoAtual.BackColor = System.Drawing.Color.White
        Me.txtSaldoAtual.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtSaldoAtual.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldoAtual.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtSaldoAtual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoAtual.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldoAtual.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3Digitos
        Me.txtSaldoAtual.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtSaldoAtual.Location = New System.Drawing.Point(8, 116)
        Me.txtSaldoAtual.MaxLength = 8
        Me.txtSaldoAtual.MostrarMensagem = True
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
        Me.lblSaldoAtual.Location = New System.Drawing.Point(8, 100)
        Me.lblSaldoAtual.Name = "lblSaldoAtual"
        Me.lblSaldoAtual.Size = New System.Drawing.Size(80, 16)
        Me.lblSaldoAtual.TabIndex = 280
        Me.lblSaldoAtual.Text = "Saldo"
        Me.lblSaldoAtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutlookPanelFidelidade
        '
        Me.OutlookPanelFidelidade.Collapsed = False
        Me.OutlookPanelFidelidade.Controls.Add(Me.chkCpfNoCupomFiscalFidelidade)
        Me.OutlookPanelFidelidade.Controls.Add(Me.chkFidelidadeWeb)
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
        Me.OutlookPanelFidelidade.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelFidelidade.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelFidelidade.TabIndex = 2
        Me.OutlookPanelFidelidade.Text = "Fidelidade"
        '
        'chkCpfNoCupomFiscalFidelidade
        '
        Me.chkCpfNoCupomFiscalFidelidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCpfNoCupomFiscalFidelidade.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkCpfNoCupomFiscalFidelidade.Image = Nothing
        Me.chkCpfNoCupomFiscalFidelidade.Location = New System.Drawing.Point(8, 52)
        Me.chkCpfNoCupomFiscalFidelidade.Name = "chkCpfNoCupomFiscalFidelidade"
        Me.chkCpfNoCupomFiscalFidelidade.Size = New System.Drawing.Size(152, 19)
        Me.chkCpfNoCupomFiscalFidelidade.TabIndex = 291
        Me.chkCpfNoCupomFiscalFidelidade.Text = "CPF No Cupom Fiscal"
        '
        'chkFidelidadeWeb
        '
        Me.chkFidelidadeWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFidelidadeWeb.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkFidelidadeWeb.Image = Nothing
        Me.chkFidelidadeWeb.Location = New System.Drawing.Point(8, 30)
        Me.chkFidelidadeWeb.Name = "chkFidelidadeWeb"
        Me.chkFidelidadeWeb.Size = New System.Drawing.Size(152, 19)
        Me.chkFidelidadeWeb.TabIndex = 290
        Me.chkFidelidadeWeb.Text = "Fidelidade Web"
        '
        'txtUltimaVisita
        '
        Me.txtUltimaVisita.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtUltimaVisita.BackColor = System.Drawing.Color.White
        Me.txtUltimaVisita.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtUltimaVisita.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUltimaVisita.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtUltimaVisita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUltimaVisita.ForeColor = System.Drawing.Color.Navy
        Me.txtUltimaVisita.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtUltimaVisita.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtUltimaVisita.Location = New System.Drawing.Point(104, 197)
        Me.txtUltimaVisita.MaxLength = 10
        Me.txtUltimaVisita.MostrarMensagem = True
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
        Me.lblUltimaVisita.Location = New System.Drawing.Point(104, 179)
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
        Me.txtNoVisitas.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtNoVisitas.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNoVisitas.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtNoVisitas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoVisitas.ForeColor = System.Drawing.Color.Navy
        Me.txtNoVisitas.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNoVisitas.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtNoVisitas.Location = New System.Drawing.Point(8, 197)
        Me.txtNoVisitas.MaxLength = 8
        Me.txtNoVisitas.MostrarMensagem = True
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
        Me.lblNoVisitas.Location = New System.Drawing.Point(8, 181)
        Me.lblNoVisitas.Name = "lblNoVisitas"
        Me.lblNoVisitas.Size = New System.Drawing.Size(56, 16)
        Me.lblNoVisitas.TabIndex = 287
        Me.lblNoVisitas.Text = "Visita(s)"
        Me.lblNoVisitas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaEntrega.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtTaxaEntrega.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaEntrega.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtTaxaEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaEntrega.ForeColor = System.Drawing.Color.Navy
        Me.txtTaxaEntrega.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3Digitos
        Me.txtTaxaEntrega.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(104, 117)
        Me.txtTaxaEntrega.MaxLength = 8
        Me.txtTaxaEntrega.MostrarMensagem = True
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(72, 20)
        Me.txtTaxaEntrega.TabIndex = 2
        Me.txtTaxaEntrega.Text = "80,00"
        '
        'lblPontosAcumulados
        '
        Me.lblPontosAcumulados.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPontosAcumulados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPontosAcumulados.Location = New System.Drawing.Point(104, 141)
        Me.lblPontosAcumulados.Name = "lblPontosAcumulados"
        Me.lblPontosAcumulados.Size = New System.Drawing.Size(72, 16)
        Me.lblPontosAcumulados.TabIndex = 284
        Me.lblPontosAcumulados.Text = "Acumulados"
        Me.lblPontosAcumulados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPontosAcumulados
        '
        Me.txtPontosAcumulados.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontosAcumulados.BackColor = System.Drawing.Color.White
        Me.txtPontosAcumulados.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtPontosAcumulados.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontosAcumulados.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtPontosAcumulados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPontosAcumulados.ForeColor = System.Drawing.Color.Navy
        Me.txtPontosAcumulados.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPontosAcumulados.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtPontosAcumulados.Location = New System.Drawing.Point(104, 157)
        Me.txtPontosAcumulados.MaxLength = 10
        Me.txtPontosAcumulados.MostrarMensagem = True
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
        Me.txtPontosAtuais.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtPontosAtuais.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontosAtuais.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtPontosAtuais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPontosAtuais.ForeColor = System.Drawing.Color.Navy
        Me.txtPontosAtuais.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPontosAtuais.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtPontosAtuais.Location = New System.Drawing.Point(8, 157)
        Me.txtPontosAtuais.MaxLength = 10
        Me.txtPontosAtuais.MostrarMensagem = True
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
        Me.lblPontosAtuais.Location = New System.Drawing.Point(8, 141)
        Me.lblPontosAtuais.Name = "lblPontosAtuais"
        Me.lblPontosAtuais.Size = New System.Drawing.Size(88, 16)
        Me.lblPontosAtuais.TabIndex = 282
        Me.lblPontosAtuais.Text = "Pontos Atuais"
        Me.lblPontosAtuais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTaxaEntrega
        '
        Me.lblTaxaEntrega.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxaEntrega.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTaxaEntrega.Location = New System.Drawing.Point(104, 101)
        Me.lblTaxaEntrega.Name = "lblTaxaEntrega"
        Me.lblTaxaEntrega.Size = New System.Drawing.Size(72, 16)
        Me.lblTaxaEntrega.TabIndex = 280
        Me.lblTaxaEntrega.Text = "Taxa Entrega"
        Me.lblTaxaEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDesconto
        '
        Me.txtDesconto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDesconto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtDesconto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDesconto.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtDesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesconto.ForeColor = System.Drawing.Color.Navy
        Me.txtDesconto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3Digitos
        Me.txtDesconto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtDesconto.Location = New System.Drawing.Point(8, 117)
        Me.txtDesconto.MaxLength = 5
        Me.txtDesconto.MostrarMensagem = True
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.Size = New System.Drawing.Size(72, 20)
        Me.txtDesconto.TabIndex = 1
        Me.txtDesconto.Text = "80,00"
        '
        'lblDesconto
        '
        Me.lblDesconto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesconto.Location = New System.Drawing.Point(8, 101)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Size = New System.Drawing.Size(80, 16)
        Me.lblDesconto.TabIndex = 278
        Me.lblDesconto.Text = "Desconto (%)"
        Me.lblDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkFidelidade
        '
        Me.chkFidelidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFidelidade.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkFidelidade.Image = Nothing
        Me.chkFidelidade.Location = New System.Drawing.Point(8, 75)
        Me.chkFidelidade.Name = "chkFidelidade"
        Me.chkFidelidade.Size = New System.Drawing.Size(152, 19)
        Me.chkFidelidade.TabIndex = 0
        Me.chkFidelidade.Text = "Programa de Fidelidade"
        '
        'OutlookPanelAdicionais
        '
        Me.OutlookPanelAdicionais.Collapsed = False
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtNomeTimeFutebol)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblNomeTime)
        Me.OutlookPanelAdicionais.Controls.Add(Me.cbTipoMoradia)
        Me.OutlookPanelAdicionais.Controls.Add(Me.Label5)
        Me.OutlookPanelAdicionais.Controls.Add(Me.cbTipoMidia)
        Me.OutlookPanelAdicionais.Controls.Add(Me.Label4)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtLoja)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblLoja)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtEmailxxx)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblEmail)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtWWW)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblWWW)
        Me.OutlookPanelAdicionais.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelAdicionais.Location = New System.Drawing.Point(0, 22)
        Me.OutlookPanelAdicionais.Name = "OutlookPanelAdicionais"
        Me.OutlookPanelAdicionais.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelAdicionais.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelAdicionais.TabIndex = 1
        Me.OutlookPanelAdicionais.Text = "Adicionais"
        '
        'txtNomeTimeFutebol
        '
        Me.txtNomeTimeFutebol.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeTimeFutebol.BackColor = System.Drawing.Color.White
        Me.txtNomeTimeFutebol.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtNomeTimeFutebol.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeTimeFutebol.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtNomeTimeFutebol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeTimeFutebol.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeTimeFutebol.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNomeTimeFutebol.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtNomeTimeFutebol.Location = New System.Drawing.Point(8, 241)
        Me.txtNomeTimeFutebol.MaxLength = 50
        Me.txtNomeTimeFutebol.MostrarMensagem = True
        Me.txtNomeTimeFutebol.Name = "txtNomeTimeFutebol"
        Me.txtNomeTimeFutebol.ReadOnly = True
        Me.txtNomeTimeFutebol.Size = New System.Drawing.Size(168, 20)
        Me.txtNomeTimeFutebol.TabIndex = 5
        '
        'lblNomeTime
        '
        Me.lblNomeTime.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeTime.Location = New System.Drawing.Point(8, 223)
        Me.lblNomeTime.Name = "lblNomeTime"
        Me.lblNomeTime.Size = New System.Drawing.Size(152, 16)
        Me.lblNomeTime.TabIndex = 292
        Me.lblNomeTime.Text = "Nome Time de Futebol"
        Me.lblNomeTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipoMoradia
        '
        Me.cbTipoMoradia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoMoradia.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoMoradia.Items.AddRange(New Object() {"", "CASA", "APARTAMENTO", "EMPRESA"})
        Me.cbTipoMoradia.Location = New System.Drawing.Point(8, 160)
        Me.cbTipoMoradia.MaxLength = 2
        Me.cbTipoMoradia.Name = "cbTipoMoradia"
        Me.cbTipoMoradia.Size = New System.Drawing.Size(168, 22)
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
        Me.cbTipoMidia.Size = New System.Drawing.Size(168, 22)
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
        Me.txtLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtLoja.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLoja.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtLoja.Location = New System.Drawing.Point(8, 200)
        Me.txtLoja.MaxLength = 8
        Me.txtLoja.MostrarMensagem = True
        Me.txtLoja.Name = "txtLoja"
        Me.txtLoja.ReadOnly = True
        Me.txtLoja.Size = New System.Drawing.Size(120, 20)
        Me.txtLoja.TabIndex = 4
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
        'txtEmailxxx
        '
        Me.txtEmailxxx.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmailxxx.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtEmailxxx.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmailxxx.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtEmailxxx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailxxx.ForeColor = System.Drawing.Color.Navy
        Me.txtEmailxxx.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtEmailxxx.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtEmailxxx.Location = New System.Drawing.Point(8, 40)
        Me.txtEmailxxx.MaxLength = 100
        Me.txtEmailxxx.MostrarMensagem = True
        Me.txtEmailxxx.Name = "txtEmailxxx"
        Me.txtEmailxxx.Size = New System.Drawing.Size(168, 20)
        Me.txtEmailxxx.TabIndex = 0
        Me.txtEmailxxx.Tag = "OBRIGATORIO"
        Me.txtEmailxxx.Visible = False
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
        Me.lblEmail.Visible = False
        '
        'txtWWW
        '
        Me.txtWWW.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtWWW.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtWWW.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtWWW.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtWWW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWW.ForeColor = System.Drawing.Color.Navy
        Me.txtWWW.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtWWW.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtWWW.Location = New System.Drawing.Point(8, 80)
        Me.txtWWW.MaxLength = 100
        Me.txtWWW.MostrarMensagem = True
        Me.txtWWW.Name = "txtWWW"
        Me.txtWWW.Size = New System.Drawing.Size(168, 20)
        Me.txtWWW.TabIndex = 1
        Me.txtWWW.Text = "www.sitedaloja.example"
        '
        'lblWWW
        '
        Me.lblWWW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWWW.Location = New System.Drawing.Point(8, 64)
        Me.lblWWW.Name = "lblWWW"
        Me.lblWWW.Size = New System.Drawing.Size(72, 12)
        Me.lblWWW.TabIndex = 247
        Me.lblWWW.Text = "Home Page"
        Me.lblWWW.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutlookPanelPessoa
        '
        Me.OutlookPanelPessoa.Collapsed = False
        Me.OutlookPanelPessoa.Controls.Add(Me.chkIEisento)
        Me.OutlookPanelPessoa.Controls.Add(Me.lblContato)
        Me.OutlookPanelPessoa.Controls.Add(Me.Label14)
        Me.OutlookPanelPessoa.Controls.Add(Me.cbTipoPessoa)
        Me.OutlookPanelPessoa.Controls.Add(Me.lblRG)
        Me.OutlookPanelPessoa.Controls.Add(Me.txtRG)
        Me.OutlookPanelPessoa.Controls.Add(Me.txtCPF)
        Me.OutlookPanelPessoa.Controls.Add(Me.lblCPF)
        Me.OutlookPanelPessoa.Controls.Add(Me.txtCNPJ)
        Me.OutlookPanelPessoa.Controls.Add(Me.lblCNPJ)
        Me.OutlookPanelPessoa.Controls.Add(Me.txtIE)
        Me.OutlookPanelPessoa.Controls.Add(Me.lblIE)
        Me.OutlookPanelPessoa.Controls.Add(Me.txtContato)
        Me.OutlookPanelPessoa.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPessoa.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPessoa.Name = "OutlookPanelPessoa"
        Me.OutlookPanelPessoa.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelPessoa.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelPessoa.TabIndex = 0
        Me.OutlookPanelPessoa.Text = "Pessoa Física / Jurídica"
        '
        'chkIEisento
        '
        Me.chkIEisento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIEisento.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkIEisento.Image = Nothing
        Me.chkIEisento.Location = New System.Drawing.Point(116, 101)
        Me.chkIEisento.Name = "chkIEisento"
        Me.chkIEisento.Size = New System.Drawing.Size(64, 19)
        Me.chkIEisento.TabIndex = 272
        Me.chkIEisento.Text = "ISENTO"
        Me.chkIEisento.Visible = False
        '
        'lblContato
        '
        Me.lblContato.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContato.Location = New System.Drawing.Point(8, 144)
        Me.lblContato.Name = "lblContato"
        Me.lblContato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContato.Size = New System.Drawing.Size(104, 12)
        Me.lblContato.TabIndex = 269
        Me.lblContato.Text = "Contato"
        Me.lblContato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblContato.Visible = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(8, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(104, 12)
        Me.Label14.TabIndex = 268
        Me.Label14.Text = "Tipo"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipoPessoa
        '
        Me.cbTipoPessoa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoPessoa.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoPessoa.Items.AddRange(New Object() {"Física", "Jurídica"})
        Me.cbTipoPessoa.Location = New System.Drawing.Point(8, 40)
        Me.cbTipoPessoa.Name = "cbTipoPessoa"
        Me.cbTipoPessoa.Size = New System.Drawing.Size(168, 22)
        Me.cbTipoPessoa.TabIndex = 267
        '
        'lblRG
        '
        Me.lblRG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRG.Location = New System.Drawing.Point(8, 104)
        Me.lblRG.Name = "lblRG"
        Me.lblRG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRG.Size = New System.Drawing.Size(104, 12)
        Me.lblRG.TabIndex = 265
        Me.lblRG.Text = "RG"
        Me.lblRG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRG
        '
        Me.txtRG.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtRG.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoAzulado
        Me.txtRG.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtRG.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtRG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRG.ForeColor = System.Drawing.Color.Navy
        Me.txtRG.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtRG.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.padrao
        Me.txtRG.Location = New System.Drawing.Point(8, 120)
        Me.txtRG.MaxLength = 20
        Me.txtRG.MostrarMensagem = True
        Me.txtRG.Name = "txtRG"
        Me.txtRG.Size = New System.Drawing.Size(168, 20)
    End Sub

End Class
