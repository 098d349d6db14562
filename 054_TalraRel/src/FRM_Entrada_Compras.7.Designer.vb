Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.GestaoEntradas
Partial Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    'IMPORTANT: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Entrada_Compras))
        Me.DtVencimentoVarios.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.DtVencimentoVarios.Properties.ValueMember = "SupplierID"
        Me.DtVencimentoVarios.Size = New System.Drawing.Size(72, 20)
        Me.DtVencimentoVarios.TabIndex = 298
        Me.DtVencimentoVarios.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtCNPJTransportadora)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.txtTransportadora)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.cbFreteporConta)
        Me.GroupBox3.Controls.Add(Me.txtPlacaVeiculo)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.txtEstadoTransportadora)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox3.Location = New System.Drawing.Point(584, 208)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(392, 118)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Frete"
        '
        'txtCNPJTransportadora
        '
        Me.txtCNPJTransportadora.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJTransportadora.BackColor = System.Drawing.Color.White
        Me.txtCNPJTransportadora.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCNPJTransportadora.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJTransportadora.Foco = Controles.TextoNumerico.TipoGotFocus.NivelBrowese
        Me.txtCNPJTransportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJTransportadora.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCNPJTransportadora.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SerifFontArial
        Me.txtCNPJTransportadora.Location = New System.Drawing.Point(16, 88)
        Me.txtCNPJTransportadora.MaxLength = 50
        Me.txtCNPJTransportadora.MostrarMensagem = True
        Me.txtCNPJTransportadora.Name = "txtCNPJTransportadora"
        Me.txtCNPJTransportadora.ReadOnly = True
        Me.txtCNPJTransportadora.Size = New System.Drawing.Size(112, 20)
        Me.txtCNPJTransportadora.TabIndex = 2
        Me.txtCNPJTransportadora.Tag = "OBRIGATORIO"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(16, 72)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 12)
        Me.Label24.TabIndex = 292
        Me.Label24.Text = "CNPJ/CPF"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTransportadora
        '
        Me.txtTransportadora.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTransportadora.BackColor = System.Drawing.Color.White
        Me.txtTransportadora.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtTransportadora.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTransportadora.Foco = Controles.TextoNumerico.TipoGotFocus.NivelBrowese
        Me.txtTransportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransportadora.ForeColor = System.Drawing.Color.Navy
        Me.txtTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTransportadora.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SerifFontArial
        Me.txtTransportadora.Location = New System.Drawing.Point(152, 40)
        Me.txtTransportadora.MaxLength = 100
        Me.txtTransportadora.MostrarMensagem = True
        Me.txtTransportadora.Name = "txtTransportadora"
        Me.txtTransportadora.Size = New System.Drawing.Size(224, 20)
        Me.txtTransportadora.TabIndex = 1
        Me.txtTransportadora.Tag = "OBRIGATORIO"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(16, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(96, 12)
        Me.Label25.TabIndex = 287
        Me.Label25.Text = "Frete por conta"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbFreteporConta
        '
        Me.cbFreteporConta.AutoDropDownWidth = False
        Me.cbFreteporConta.BackColor = System.Drawing.Color.White
        Me.cbFreteporConta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFreteporConta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFreteporConta.ForeColor = System.Drawing.Color.Navy
        Me.cbFreteporConta.Location = New System.Drawing.Point(16, 40)
        Me.cbFreteporConta.Name = "cbFreteporConta"
        Me.cbFreteporConta.Size = New System.Drawing.Size(112, 21)
        Me.cbFreteporConta.TabIndex = 0
        '
        'txtPlacaVeiculo
        '
        Me.txtPlacaVeiculo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlacaVeiculo.BackColor = System.Drawing.Color.White
        Me.txtPlacaVeiculo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtPlacaVeiculo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlacaVeiculo.Foco = Controles.TextoNumerico.TipoGotFocus.NivelBrowese
        Me.txtPlacaVeiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlacaVeiculo.ForeColor = System.Drawing.Color.Navy
        Me.txtPlacaVeiculo.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPlacaVeiculo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SerifFontArial
        Me.txtPlacaVeiculo.Location = New System.Drawing.Point(216, 88)
        Me.txtPlacaVeiculo.MaxLength = 10
        Me.txtPlacaVeiculo.MostrarMensagem = True
        Me.txtPlacaVeiculo.Name = "txtPlacaVeiculo"
        Me.txtPlacaVeiculo.Size = New System.Drawing.Size(72, 20)
        Me.txtPlacaVeiculo.TabIndex = 4
        Me.txtPlacaVeiculo.Tag = "OBRIGATORIO"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(216, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 12)
        Me.Label27.TabIndex = 296
        Me.Label27.Text = "Placa Veículo"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEstadoTransportadora
        '
        Me.txtEstadoTransportadora.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEstadoTransportadora.BackColor = System.Drawing.Color.White
        Me.txtEstadoTransportadora.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtEstadoTransportadora.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEstadoTransportadora.Foco = Controles.TextoNumerico.TipoGotFocus.NivelBrowese
        Me.txtEstadoTransportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstadoTransportadora.ForeColor = System.Drawing.Color.Navy
        Me.txtEstadoTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtEstadoTransportadora.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SerifFontArial
        Me.txtEstadoTransportadora.Location = New System.Drawing.Point(152, 88)
        Me.txtEstadoTransportadora.MaxLength = 2
        Me.txtEstadoTransportadora.MostrarMensagem = True
        Me.txtEstadoTransportadora.Name = "txtEstadoTransportadora"
        Me.txtEstadoTransportadora.ReadOnly = True
        Me.txtEstadoTransportadora.Size = New System.Drawing.Size(48, 20)
        Me.txtEstadoTransportadora.TabIndex = 3
        Me.txtEstadoTransportadora.Tag = "OBRIGATORIO"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(152, 72)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 12)
        Me.Label26.TabIndex = 294
        Me.Label26.Text = "Estado"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(152, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(96, 12)
        Me.Label23.TabIndex = 290
        Me.Label23.Text = "Transportadora"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtChaveNFe)
        Me.GroupBox2.Controls.Add(Me.lblChaveNFe)
        Me.GroupBox2.Controls.Add(Me.txtDataEmissao)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtSerieNota)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtModeloNota)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtNumeroNotaFiscal)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtDataEntrada)
        Me.GroupBox2.Controls.Add(Me.lblDataNascimento)
        Me.GroupBox2.Controls.Add(Me.cbSituacao)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(8, 86)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(568, 114)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Dados Nota"
        '
        'txtChaveNFe
        '
        Me.txtChaveNFe.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtChaveNFe.BackColor = System.Drawing.Color.White
        Me.txtChaveNFe.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtChaveNFe.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtChaveNFe.Foco = Controles.TextoNumerico.TipoGotFocus.NivelBrowese
        Me.txtChaveNFe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChaveNFe.ForeColor = System.Drawing.Color.Navy
        Me.txtChaveNFe.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtChaveNFe.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.LucidaConsoleFonte
        Me.txtChaveNFe.Location = New System.Drawing.Point(16, 80)
        Me.txtChaveNFe.MaxLength = 44
        Me.txtChaveNFe.MostrarMensagem = True
        Me.txtChaveNFe.Name = "txtChaveNFe"
        Me.txtChaveNFe.Size = New System.Drawing.Size(312, 20)
        Me.txtChaveNFe.TabIndex = 299
        Me.txtChaveNFe.Tag = "OBRIGATORIO"
        '
        'lblChaveNFe
        '
        Me.lblChaveNFe.BackColor = System.Drawing.Color.Transparent
        Me.lblChaveNFe.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChaveNFe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChaveNFe.Location = New System.Drawing.Point(16, 64)
        Me.lblChaveNFe.Name = "lblChaveNFe"
        Me.lblChaveNFe.Size = New System.Drawing.Size(80, 12)
        Me.lblChaveNFe.TabIndex = 300
        Me.lblChaveNFe.Text = "Chave NFe"
        Me.lblChaveNFe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataEmissao
        '
        Me.txtDataEmissao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEmissao.BackColor = System.Drawing.Color.White
        Me.txtDataEmissao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtDataEmissao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEmissao.Foco = Controles.TextoNumerico.TipoGotFocus.NivelBrowese
        Me.txtDataEmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataEmissao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataEmissao.Formatacao = Controles.TextoNumerico.TipoFormatacao.DataDMA
        Me.txtDataEmissao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SerifFontArial
        Me.txtDataEmissao.Location = New System.Drawing.Point(488, 40)
        Me.txtDataEmissao.MaxLength = 10
        Me.txtDataEmissao.MostrarMensagem = True
        Me.txtDataEmissao.Name = "txtDataEmissao"
        Me.txtDataEmissao.Size = New System.Drawing.Size(66, 20)
        Me.txtDataEmissao.TabIndex = 5
        Me.txtDataEmissao.Text = "10/10/2005"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(488, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 12)
        Me.Label8.TabIndex = 293
        Me.Label8.Text = "Data Emissão"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSerieNota
        '
        Me.txtSerieNota.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerieNota.BackColor = System.Drawing.Color.White
        Me.txtSerieNota.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSerieNota.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerieNota.Foco = Controles.TextoNumerico.TipoGotFocus.NivelBrowese
        Me.txtSerieNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerieNota.ForeColor = System.Drawing.Color.Navy
        Me.txtSerieNota.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtSerieNota.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SerifFontArial
        Me.txtSerieNota.Location = New System.Drawing.Point(88, 40)
        Me.txtSerieNota.MaxLength = 3
        Me.txtSerieNota.MostrarMensagem = True
        Me.txtSerieNota.Name = "txtSerieNota"
        Me.txtSerieNota.Size = New System.Drawing.Size(29, 20)
        Me.txtSerieNota.TabIndex = 1
        Me.txtSerieNota.Tag = "OBRIGATORIO"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(88, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 12)
        Me.Label4.TabIndex = 289
        Me.Label4.Text = "Série"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtModeloNota
        '
        Me.txtModeloNota.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtModeloNota.BackColor = System.Drawing.Color.White
        Me.txtModeloNota.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtModeloNota.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtModeloNota.Foco = Controles.TextoNumerico.TipoGotFocus.NivelBrowese
        Me.txtModeloNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeloNota.ForeColor = System.Drawing.Color.Navy
        Me.txtModeloNota.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtModeloNota.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SerifFontArial
        Me.txtModeloNota.Location = New System.Drawing.Point(16, 40)
        Me.txtModeloNota.MaxLength = 2
        Me.txtModeloNota.MostrarMensagem = True
        Me.txtModeloNota.Name = "txtModeloNota"
        Me.txtModeloNota.Size = New System.Drawing.Size(64, 20)
        Me.txtModeloNota.TabIndex = 0
        Me.txtModeloNota.Tag = "OBRIGATORIO"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 12)
        Me.Label3.TabIndex = 287
        Me.Label3.Text = "Modelo Nota"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroNotaFiscal
        '
        Me.txtNumeroNotaFiscal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroNotaFiscal.BackColor = System.Drawing.Color.White
        Me.txtNumeroNotaFiscal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtNumeroNotaFiscal.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroNotaFiscal.Foco = Controles.TextoNumerico.TipoGotFocus.NivelBrowese
        Me.txtNumeroNotaFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroNotaFiscal.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroNotaFiscal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtNumeroNotaFiscal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SerifFontArial
        Me.txtNumeroNotaFiscal.Location = New System.Drawing.Point(336, 40)
        Me.txtNumeroNotaFiscal.MaxLength = 9
        Me.txtNumeroNotaFiscal.MostrarMensagem = True
        Me.txtNumeroNotaFiscal.Name = "txtNumeroNotaFiscal"
        Me.txtNumeroNotaFiscal.Size = New System.Drawing.Size(70, 20)
        Me.txtNumeroNotaFiscal.TabIndex = 3
        Me.txtNumeroNotaFiscal.Tag = "OBRIGATORIO"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(336, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 12)
        Me.Label2.TabIndex = 285
        Me.Label2.Text = "Nº Nota Fiscal"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataEntrada
        '
        Me.txtDataEntrada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEntrada.BackColor = System.Drawing.Color.White
        Me.txtDataEntrada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtDataEntrada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEntrada.Foco = Controles.TextoNumerico.TipoGotFocus.NivelBrowese
        Me.txtDataEntrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataEntrada.ForeColor = System.Drawing.Color.Navy
        Me.txtDataEntrada.Formatacao = Controles.TextoNumerico.TipoFormatacao.DataDMA
        Me.txtDataEntrada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SerifFontArial
        Me.txtDataEntrada.Location = New System.Drawing.Point(416, 40)
        Me.txtDataEntrada.MaxLength = 10
        Me.txtDataEntrada.MostrarMensagem = True
        Me.txtDataEntrada.Name = "txtDataEntrada"
        Me.txtDataEntrada.Size = New System.Drawing.Size(64, 20)
        Me.txtDataEntrada.TabIndex = 4
        Me.txtDataEntrada.Text = "10/10/2005"
        '
        'lblDataNascimento
        '
        Me.lblDataNascimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataNascimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataNascimento.Location = New System.Drawing.Point(416, 24)
        Me.lblDataNascimento.Name = "lblDataNascimento"
        Me.lblDataNascimento.Size = New System.Drawing.Size(80, 12)
        Me.lblDataNascimento.TabIndex = 281
        Me.lblDataNascimento.Text = "Data Entrada"
        Me.lblDataNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbSituacao
        '
        Me.cbSituacao.AutoDropDownWidth = False
        Me.cbSituacao.BackColor = System.Drawing.Color.White
        Me.cbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSituacao.ForeColor = System.Drawing.Color.Navy
        Me.cbSituacao.Items.AddRange(New Object() {"00-Documento regular", "01-Escrituração extemporânea de documento regular"})
        Me.cbSituacao.Location = New System.Drawing.Point(128, 40)
        Me.cbSituacao.Name = "cbSituacao"
        Me.cbSituacao.Size = New System.Drawing.Size(200, 21)
        Me.cbSituacao.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(128, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 12)
        Me.Label12.TabIndex = 298
        Me.Label12.Text = "Situação"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PwBtCadastros.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PbMenuCadastroLojas.SidebarImage.png")
        Me.imlMenu.Images.SetKeyName(4, "PbMenuCadastroProdutos.SidebarImage.gif")
        Me.imlMenu.Images.SetKeyName(5, "PbMenuCadastroGrupoSubgrupo.SidebarImage.png")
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuOperacoesIniciarPedido, Me.cboCadastros, Me.btnMenuOperacoesPedidosPendentes, Me.btnMenuOperacoesPedidosEntregues, Me.cboMenuOperacoesCancelar, Me.btnMenuCancelarLinha, Me.btnMenuCancelarPedido, Me.btnMenuOperacoesProdutos, Me.cboMenuOperacoesNFe, Me.btnMenuOperacoesNFe_Importar, Me.cboMenuOperacoesNFe_Configurar, Me.btnMenuOperacoesNFe_Configurar_IPI, Me.btnMenuOperacoesNFe_Configurar_IcmsST, Me.btnMenuOperacoesNFe_Configurar_Frete, Me.btnMenuOperacoesNFe_Configurar_Acrescimo, Me.btnMenuOperacoesNFe_Configurar_Desconto, Me.btnMenuCadastroLojas, Me.btnMenuCadastroEstoque, Me.btnMenuCadastroProdutos, Me.btnMenuCadastroComposicoes, Me.btnMenuCadastroGrupoSubgrupo, Me.btnMenuOperacoesNFe_Baixar})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 47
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.cboCadastros), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.ImageIndex = 1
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesIniciarPedido), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesPedidosPendentes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesPedidosEntregues), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoesCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoesNFe)})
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
        'btnMenuOperacoesIniciarPedido
        '
        Me.btnMenuOperacoesIniciarPedido.Caption = "Iniciar Pedido"
        Me.btnMenuOperacoesIniciarPedido.Id = 22
        Me.btnMenuOperacoesIniciarPedido.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuOperacoesIniciarPedido.Name = "btnMenuOperacoesIniciarPedido"
        '
        'btnMenuOperacoesPedidosPendentes
        '
        Me.btnMenuOperacoesPedidosPendentes.Caption = "Pedidos Pendentes"
        Me.btnMenuOperacoesPedidosPendentes.Id = 26
        Me.btnMenuOperacoesPedidosPendentes.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuOperacoesPedidosPendentes.Name = "btnMenuOperacoesPedidosPendentes"
        '
        'btnMenuOperacoesPedidosEntregues
        '
        Me.btnMenuOperacoesPedidosEntregues.Caption = "Pedidos Entregues"
        Me.btnMenuOperacoesPedidosEntregues.Id = 27
        Me.btnMenuOperacoesPedidosEntregues.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuOperacoesPedidosEntregues.Name = "btnMenuOperacoesPedidosEntregues"
        '
        'cboMenuOperacoesCancelar
        '
        Me.cboMenuOperacoesCancelar.Caption = "Cancelar"
        Me.cboMenuOperacoesCancelar.Id = 28
        Me.cboMenuOperacoesCancelar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelarLinha), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelarPedido)})
        Me.cboMenuOperacoesCancelar.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoesCancelar.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoesCancelar.Name = "cboMenuOperacoesCancelar"
        '
        'btnMenuCancelarLinha
        '
        Me.btnMenuCancelarLinha.Caption = "Produto, Grupo ou Subgrupo Selecionado"
        Me.btnMenuCancelarLinha.Id = 29
        Me.btnMenuCancelarLinha.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuCancelarLinha.Name = "btnMenuCancelarLinha"
        '
        'btnMenuCancelarPedido
        '
        Me.btnMenuCancelarPedido.Caption = "Entrada de Mercadoria Atual"
        Me.btnMenuCancelarPedido.Id = 30
        Me.btnMenuCancelarPedido.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuCancelarPedido.Name = "btnMenuCancelarPedido"
        '
        'btnMenuOperacoesProdutos
        '
        Me.btnMenuOperacoesProdutos.Caption = "Adicionar Produtos"
        Me.btnMenuOperacoesProdutos.Id = 31
        Me.btnMenuOperacoesProdutos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuOperacoesProdutos.Name = "btnMenuOperacoesProdutos"
        '
        'cboMenuOperacoesNFe
        '
        Me.cboMenuOperacoesNFe.Caption = "NFe"
        Me.cboMenuOperacoesNFe.Id = 32
        Me.cboMenuOperacoesNFe.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesNFe_Importar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesNFe_Baixar), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoesNFe_Configurar)})
        Me.cboMenuOperacoesNFe.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoesNFe.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoesNFe.Name = "cboMenuOperacoesNFe"
        Me.cboMenuOperacoesNFe.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

End Class
