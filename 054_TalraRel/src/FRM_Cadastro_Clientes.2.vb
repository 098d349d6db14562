Imports DevExpress.XtraGrid.Views.Grid
Imports Stimulsoft.Controls
Imports Util
Imports Integracao.SocioTorcedor
Imports Integracao.SocioTorcedor.Modelos
Imports System.ServiceModel
Imports RalreTix.Models

Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'txtTipoCliente
        '
        Me.txtTipoCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTipoCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor1
        Me.txtTipoCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTipoCliente.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtTipoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtTipoCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTipoCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaFormata
        Me.txtTipoCliente.Location = New System.Drawing.Point(288, 164)
        Me.txtTipoCliente.MaxLength = 100
        Me.txtTipoCliente.MostrarMensagem = True
        Me.txtTipoCliente.Name = "txtTipoCliente"
        Me.txtTipoCliente.Size = New System.Drawing.Size(104, 20)
        Me.txtTipoCliente.TabIndex = 12
        Me.txtTipoCliente.Tag = "OBRIGATORIO"
        Me.txtTipoCliente.Text = "CLIENTE VIP"
        '
        'lblTipoCliente
        '
        Me.lblTipoCliente.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipoCliente.Location = New System.Drawing.Point(288, 150)
        Me.lblTipoCliente.Name = "lblTipoCliente"
        Me.lblTipoCliente.Size = New System.Drawing.Size(72, 12)
        Me.lblTipoCliente.TabIndex = 300
        Me.lblTipoCliente.Text = "Tipo Cliente"
        Me.lblTipoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCEP
        '
        Me.txtCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor1
        Me.txtCEP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cep
        Me.txtCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaFormata
        Me.txtCEP.Location = New System.Drawing.Point(8, 164)
        Me.txtCEP.MaxLength = 9
        Me.txtCEP.MostrarMensagem = True
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(64, 20)
        Me.txtCEP.TabIndex = 10
        Me.txtCEP.Tag = "OBRIGATORIO"
        Me.txtCEP.Text = "01000-000"
        '
        'lblCEP
        '
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(8, 148)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(72, 14)
        Me.lblCEP.TabIndex = 296
        Me.lblCEP.Text = "CEP"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataNascimento
        '
        Me.lblDataNascimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataNascimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataNascimento.Location = New System.Drawing.Point(8, 189)
        Me.lblDataNascimento.Name = "lblDataNascimento"
        Me.lblDataNascimento.Size = New System.Drawing.Size(96, 12)
        Me.lblDataNascimento.TabIndex = 297
        Me.lblDataNascimento.Text = "Data Nascimento"
        Me.lblDataNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCidade
        '
        Me.cbCidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCidade.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbCidade.ForeColor = System.Drawing.Color.Navy
        Me.cbCidade.Location = New System.Drawing.Point(288, 123)
        Me.cbCidade.MaxLength = 2
        Me.cbCidade.Name = "cbCidade"
        Me.cbCidade.Size = New System.Drawing.Size(232, 20)
        Me.cbCidade.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(288, 108)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 14)
        Me.Label13.TabIndex = 284
        Me.Label13.Text = "Cidade"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblComplemento
        '
        Me.lblComplemento.BackColor = System.Drawing.Color.Transparent
        Me.lblComplemento.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblComplemento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComplemento.Location = New System.Drawing.Point(368, 70)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(80, 14)
        Me.lblComplemento.TabIndex = 283
        Me.lblComplemento.Text = "Complemento"
        Me.lblComplemento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComplemento
        '
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor1
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaFormata
        Me.txtComplemento.Location = New System.Drawing.Point(368, 86)
        Me.txtComplemento.MaxLength = 50
        Me.txtComplemento.MostrarMensagem = True
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Size = New System.Drawing.Size(152, 20)
        Me.txtComplemento.TabIndex = 6
        Me.txtComplemento.Tag = "OBRIGATORIO"
        Me.txtComplemento.Text = "FUNDO"
        '
        'lblNumero
        '
        Me.lblNumero.BackColor = System.Drawing.Color.Transparent
        Me.lblNumero.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumero.Location = New System.Drawing.Point(288, 68)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(80, 12)
        Me.lblNumero.TabIndex = 281
        Me.lblNumero.Text = "Número"
        Me.lblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumerico
        '
        Me.txtNumerico.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumerico.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor1
        Me.txtNumerico.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumerico.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtNumerico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumerico.ForeColor = System.Drawing.Color.Navy
        Me.txtNumerico.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumerico.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Maiuscula
        Me.txtNumerico.Location = New System.Drawing.Point(288, 84)
        Me.txtNumerico.MaxLength = 8
        Me.txtNumerico.MostrarMensagem = True
        Me.txtNumerico.Name = "txtNumerico"
        Me.txtNumerico.Size = New System.Drawing.Size(56, 20)
        Me.txtNumerico.TabIndex = 5
        Me.txtNumerico.Tag = "OBRIGATORIO"
        Me.txtNumerico.Text = "200"
        '
        'txtObservacao_Bloqueio
        '
        Me.txtObservacao_Bloqueio.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao_Bloqueio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor1
        Me.txtObservacao_Bloqueio.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao_Bloqueio.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtObservacao_Bloqueio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao_Bloqueio.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao_Bloqueio.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtObservacao_Bloqueio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaFormata
        Me.txtObservacao_Bloqueio.Location = New System.Drawing.Point(288, 206)
        Me.txtObservacao_Bloqueio.MaxLength = 100
        Me.txtObservacao_Bloqueio.MostrarMensagem = True
        Me.txtObservacao_Bloqueio.Name = "txtObservacao_Bloqueio"
        Me.txtObservacao_Bloqueio.Size = New System.Drawing.Size(232, 20)
        Me.txtObservacao_Bloqueio.TabIndex = 17
        Me.txtObservacao_Bloqueio.Text = "OSAN CKJSDHJ SDHF"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(288, 189)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 14)
        Me.Label1.TabIndex = 278
        Me.Label1.Text = "Observação Bloqueio"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(192, 13)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(156, 12)
        Me.txtOperador.TabIndex = 214
        Me.txtOperador.Text = "OPERADOR"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor1
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaFormata
        Me.txtBairro.Location = New System.Drawing.Point(8, 123)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.MostrarMensagem = True
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(200, 20)
        Me.txtBairro.TabIndex = 7
        Me.txtBairro.Tag = "OBRIGATORIO"
        Me.txtBairro.Text = "BAIRRO EXEMPLO"
        '
        'lblBairro
        '
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBairro.Location = New System.Drawing.Point(8, 107)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(72, 12)
        Me.lblBairro.TabIndex = 224
        Me.lblBairro.Text = "Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoCliente
        '
        Me.txtCodigoCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoCliente.BackColor = System.Drawing.Color.White
        Me.txtCodigoCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor1
        Me.txtCodigoCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoCliente.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaFormata
        Me.txtCodigoCliente.Location = New System.Drawing.Point(8, 44)
        Me.txtCodigoCliente.MaxLength = 8
        Me.txtCodigoCliente.MostrarMensagem = True
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.ReadOnly = True
        Me.txtCodigoCliente.Size = New System.Drawing.Size(80, 20)
        Me.txtCodigoCliente.TabIndex = 0
        Me.txtCodigoCliente.Text = "1"
        '
        'txtObservacao
        '
        Me.txtObservacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor1
        Me.txtObservacao.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtObservacao.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtObservacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaFormata
        Me.txtObservacao.Location = New System.Drawing.Point(8, 244)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.MostrarMensagem = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(256, 20)
        Me.txtObservacao.TabIndex = 18
        Me.txtObservacao.Text = "OSANCKJSDHJSDHF"
        '
        'lblObservacao
        '
        Me.lblObservacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblObservacao.Location = New System.Drawing.Point(8, 228)
        Me.lblObservacao.Name = "lblObservacao"
        Me.lblObservacao.Size = New System.Drawing.Size(72, 14)
        Me.lblObservacao.TabIndex = 259
        Me.lblObservacao.Text = "Observação"
        Me.lblObservacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndereco
        '
        Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndereco.Location = New System.Drawing.Point(8, 68)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(72, 14)
        Me.lblEndereco.TabIndex = 222
        Me.lblEndereco.Text = "Endereço"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(136, 13)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 14)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoCliente.Location = New System.Drawing.Point(8, 28)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.Size = New System.Drawing.Size(48, 14)
        Me.lblCodigoCliente.TabIndex = 95
        Me.lblCodigoCliente.Text = "Código"
        Me.lblCodigoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(448, 13)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(80, 12)
        Me.txtDataAtualizacao.TabIndex = 217
        Me.txtDataAtualizacao.Text = "10/06/2005"
        Me.txtDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor1
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtEndereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaFormata
        Me.txtEndereco.Location = New System.Drawing.Point(8, 84)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(256, 20)
        Me.txtEndereco.TabIndex = 4
        Me.txtEndereco.Tag = "OBRIGATORIO"
        Me.txtEndereco.Text = "RUA DAS FLORES 100"
        '
        'txtNomeCliente
        '
        Me.txtNomeCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor1
        Me.txtNomeCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtNomeCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNomeCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaFormata
        Me.txtNomeCliente.Location = New System.Drawing.Point(288, 44)
        Me.txtNomeCliente.MaxLength = 100
        Me.txtNomeCliente.MostrarMensagem = True
        Me.txtNomeCliente.Name = "txtNomeCliente"
        Me.txtNomeCliente.Size = New System.Drawing.Size(232, 20)
        Me.txtNomeCliente.TabIndex = 3
        Me.txtNomeCliente.Text = "EMPRESA EXEMPLO LTDA"
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(354, 13)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(96, 14)
        Me.lblDataAtualizacao.TabIndex = 216
        Me.lblDataAtualizacao.Text = "Data Atualização:"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeCliente.Location = New System.Drawing.Point(288, 28)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.Size = New System.Drawing.Size(56, 12)
        Me.lblNomeCliente.TabIndex = 220
        Me.lblNomeCliente.Text = "Nome"
        Me.lblNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEstado
        '
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbEstado.ForeColor = System.Drawing.Color.Navy
        Me.cbEstado.Location = New System.Drawing.Point(216, 123)
        Me.cbEstado.MaxLength = 2
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(48, 20)
        Me.cbEstado.TabIndex = 8
        '
        'lblEstado
        '
        Me.lblEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstado.Location = New System.Drawing.Point(216, 108)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(32, 12)
        Me.lblEstado.TabIndex = 230
        Me.lblEstado.Text = "U.F."
        Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCidade
        '
        Me.txtCidade.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidade.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtCidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor1
        Me.txtCidade.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCidade.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.ForeColor = System.Drawing.Color.Navy
        Me.txtCidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaFormata
        Me.txtCidade.Location = New System.Drawing.Point(288, 244)
        Me.txtCidade.MaxLength = 100
        Me.txtCidade.MostrarMensagem = True
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.ReadOnly = True
        Me.txtCidade.Size = New System.Drawing.Size(232, 20)
        Me.txtCidade.TabIndex = 19
        Me.txtCidade.Tag = "OBRIGATORIO"
        Me.txtCidade.Text = "CIDADE EXEMPLO"
        '
        'chkMalaDireta
        '
        Me.chkMalaDireta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMalaDireta.ForeColor = System.Drawing.Color.Navy
        Me.chkMalaDireta.Image = Nothing
        Me.chkMalaDireta.Location = New System.Drawing.Point(176, 44)
        Me.chkMalaDireta.Name = "chkMalaDireta"
        Me.chkMalaDireta.Size = New System.Drawing.Size(88, 19)
        Me.chkMalaDireta.TabIndex = 2
        Me.chkMalaDireta.Text = "Mala Direta"
        '
        'chkHomem
        '
        Me.chkHomem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHomem.ForeColor = System.Drawing.Color.Navy
        Me.chkHomem.Image = Nothing
        Me.chkHomem.Location = New System.Drawing.Point(104, 44)
        Me.chkHomem.Name = "chkHomem"
        Me.chkHomem.Size = New System.Drawing.Size(72, 19)
        Me.chkHomem.TabIndex = 1
        Me.chkHomem.Text = "Homem"
        '
        'lblCidade
        '
        Me.lblCidade.BackColor = System.Drawing.Color.Transparent
        Me.lblCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidade.ForeColor = System.Drawing.Color.Red
        Me.lblCidade.Location = New System.Drawing.Point(288, 228)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(120, 14)
        Me.lblCidade.TabIndex = 226
        Me.lblCidade.Text = "Cidade a Corrigir"
        Me.lblCidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContadorCEP
        '
        Me.txtContadorCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtContadorCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor1
        Me.txtContadorCEP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtContadorCEP.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtContadorCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContadorCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtContadorCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtContadorCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaFormata
        Me.txtContadorCEP.Location = New System.Drawing.Point(8, 164)
        Me.txtContadorCEP.MaxLength = 100
        Me.txtContadorCEP.MostrarMensagem = True
        Me.txtContadorCEP.Name = "txtContadorCEP"
        Me.txtContadorCEP.Size = New System.Drawing.Size(56, 20)
        Me.txtContadorCEP.TabIndex = 306
        Me.txtContadorCEP.Text = "Count CEP"
        Me.txtContadorCEP.Visible = False
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelEnderecos)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelContato)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelFoto)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelDelivery)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelCartaoCredito)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelConvenio)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelAssinadas)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelFidelidade)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelAdicionais)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPessoa)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(579, 35)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(204, 510)
        Me.StiOutlookBarInfosProdutos.TabIndex = 461
        '
        'OutlookPanelEnderecos
        '
        Me.OutlookPanelEnderecos.Collapsed = True
        Me.OutlookPanelEnderecos.Controls.Add(Me.gridControlEnderecos)
        Me.OutlookPanelEnderecos.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelEnderecos.Location = New System.Drawing.Point(0, 198)
        Me.OutlookPanelEnderecos.Name = "OutlookPanelEnderecos"
        Me.OutlookPanelEnderecos.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelEnderecos.Size = New System.Drawing.Size(202, 227)
        Me.OutlookPanelEnderecos.TabIndex = 9
        Me.OutlookPanelEnderecos.Text = "Endereços"
        '
        'gridControlEnderecos
        '
        Me.gridControlEnderecos.Location = New System.Drawing.Point(3, 22)
        Me.gridControlEnderecos.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gridControlEnderecos.MainView = Me.gridViewEnderecos
        Me.gridControlEnderecos.Name = "gridControlEnderecos"
        Me.gridControlEnderecos.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2})
        Me.gridControlEnderecos.Size = New System.Drawing.Size(190, 200)
        Me.gridControlEnderecos.TabIndex = 3
        Me.gridControlEnderecos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridViewEnderecos})
        '
        'gridViewEnderecos
        '
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.Empty.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gridViewEnderecos.Appearance.EvenRow.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.EvenRow.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gridViewEnderecos.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridViewEnderecos.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FixedLine.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.gridViewEnderecos.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridViewEnderecos.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gridViewEnderecos.Appearance.GroupButton.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.GroupButton.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gridViewEnderecos.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.gridViewEnderecos.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gridViewEnderecos.Appearance.GroupRow.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.GroupRow.Options.UseFont = True
        Me.gridViewEnderecos.Appearance.GroupRow.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridViewEnderecos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gridViewEnderecos.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridViewEnderecos.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridViewEnderecos.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gridViewEnderecos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gridViewEnderecos.Appearance.HorzLine.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gridViewEnderecos.Appearance.OddRow.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.OddRow.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gridViewEnderecos.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gridViewEnderecos.Appearance.Preview.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.Preview.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gridViewEnderecos.Appearance.Row.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.Row.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gridViewEnderecos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gridViewEnderecos.Appearance.VertLine.Options.UseBackColor = True
        Me.gridViewEnderecos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gridViewEnderecos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColIdentificacao, Me.ColEndereco, Me.ColNumero, Me.ColAtivo})
        Me.gridViewEnderecos.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.gridViewEnderecos.GridControl = Me.gridControlEnderecos
        Me.gridViewEnderecos.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.gridViewEnderecos.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar."
        Me.gridViewEnderecos.GroupRowHeight = 0
        Me.gridViewEnderecos.Name = "gridViewEnderecos"
        Me.gridViewEnderecos.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridViewEnderecos.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridViewEnderecos.OptionsBehavior.AllowIncrementalSearch = True
        Me.gridViewEnderecos.OptionsBehavior.AutoExpandAllGroups = True
        Me.gridViewEnderecos.OptionsBehavior.Editable = False
        Me.gridViewEnderecos.OptionsBehavior.ReadOnly = True
        Me.gridViewEnderecos.OptionsMenu.EnableGroupPanelMenu = False
        Me.gridViewEnderecos.OptionsNavigation.UseTabKey = False
        Me.gridViewEnderecos.OptionsPrint.PrintDetails = True
        Me.gridViewEnderecos.OptionsPrint.PrintFilterInfo = True
        Me.gridViewEnderecos.OptionsPrint.PrintPreview = True
        Me.gridViewEnderecos.OptionsView.EnableAppearanceEvenRow = True
        Me.gridViewEnderecos.OptionsView.EnableAppearanceOddRow = True
        Me.gridViewEnderecos.OptionsView.ShowFooter = True
        Me.gridViewEnderecos.OptionsView.ShowGroupPanel = False
        Me.gridViewEnderecos.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridViewEnderecos.OptionsView.ShowIndicator = False
        Me.gridViewEnderecos.PaintStyleName = "MixedXP"
        '
        'ColIdentificacao
        '
        Me.ColIdentificacao.Caption = "Identificação"
        Me.ColIdentificacao.FieldName = "Identificacao"
        Me.ColIdentificacao.Name = "ColIdentificacao"
        Me.ColIdentificacao.Visible = True
        Me.ColIdentificacao.VisibleIndex = 0
        Me.ColIdentificacao.Width = 60
        '
        'ColEndereco
        '
        Me.ColEndereco.Caption = "Endereço"
        Me.ColEndereco.FieldName = "Endereco"
        Me.ColEndereco.Name = "ColEndereco"
        Me.ColEndereco.Visible = True
        Me.ColEndereco.VisibleIndex = 1
        Me.ColEndereco.Width = 86
        '
        'ColNumero
        '
        Me.ColNumero.Caption = "Número"
        Me.ColNumero.FieldName = "Numero"
        Me.ColNumero.Name = "ColNumero"
        Me.ColNumero.Visible = True
        Me.ColNumero.VisibleIndex = 2
        Me.ColNumero.Width = 49
        '
        'ColAtivo
        '
        Me.ColAtivo.Caption = "Ativo"
        Me.ColAtivo.FieldName = "Ativo"
        Me.ColAtivo.Name = "ColAtivo"
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        '
        'OutlookPanelContato
        '
        Me.OutlookPanelContato.Collapsed = False
        Me.OutlookPanelContato.Controls.Add(Me.Label21)
        Me.OutlookPanelContato.Controls.Add(Me.txtEmailAlternativo)
        Me.OutlookPanelContato.Controls.Add(Me.Label20)
        Me.OutlookPanelContato.Controls.Add(Me.txtEmail)
        Me.OutlookPanelContato.Controls.Add(Me.txtFax)
        Me.OutlookPanelContato.Controls.Add(Me.txtDDDFax)
        Me.OutlookPanelContato.Controls.Add(Me.Label15)
        Me.OutlookPanelContato.Controls.Add(Me.lblFax)
        Me.OutlookPanelContato.Controls.Add(Me.txtTelefoneComercial)
        Me.OutlookPanelContato.Controls.Add(Me.txtDDDComercial)
        Me.OutlookPanelContato.Controls.Add(Me.Label16)
        Me.OutlookPanelContato.Controls.Add(Me.Label17)
        Me.OutlookPanelContato.Controls.Add(Me.Label19)
        Me.OutlookPanelContato.Controls.Add(Me.txtDDDCelular)
        Me.OutlookPanelContato.Controls.Add(Me.txtTelefoneCelular)
        Me.OutlookPanelContato.Controls.Add(Me.Label18)
        Me.OutlookPanelContato.Controls.Add(Me.lblTelefone)
        Me.OutlookPanelContato.Controls.Add(Me.txtTelefone)
        Me.OutlookPanelContato.Controls.Add(Me.lblDDD)
        Me.OutlookPanelContato.Controls.Add(Me.txtDDD)
        Me.OutlookPanelContato.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelContato.Location = New System.Drawing.Point(0, 176)
        Me.OutlookPanelContato.Name = "OutlookPanelContato"
        Me.OutlookPanelContato.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelContato.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelContato.TabIndex = 8
        Me.OutlookPanelContato.Text = "Contato"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(8, 232)
        Me.Label21.Name = "Label21"
    End Sub

End Class
