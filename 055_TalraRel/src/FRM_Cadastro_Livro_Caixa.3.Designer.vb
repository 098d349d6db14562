Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: O procedimento abaixo é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'chkCompensado
        '
        Me.chkCompensado.ForeColor = System.Drawing.Color.Navy
        Me.chkCompensado.Image = Nothing
        Me.chkCompensado.Location = New System.Drawing.Point(384, 20)
        Me.chkCompensado.Name = "chkCompensado"
        Me.chkCompensado.Size = New System.Drawing.Size(96, 19)
        Me.chkCompensado.TabIndex = 0
        Me.chkCompensado.Text = "Compensado"
        '
        'chkTransferencia
        '
        Me.chkTransferencia.Enabled = False
        Me.chkTransferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTransferencia.ForeColor = System.Drawing.Color.Navy
        Me.chkTransferencia.Image = Nothing
        Me.chkTransferencia.Location = New System.Drawing.Point(200, 265)
        Me.chkTransferencia.Name = "chkTransferencia"
        Me.chkTransferencia.Size = New System.Drawing.Size(104, 19)
        Me.chkTransferencia.TabIndex = 16
        Me.chkTransferencia.Text = "Transferência"
        '
        'txtCodigoBarras
        '
        Me.txtCodigoBarras.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoBarras.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorCinzaDeFundo
        Me.txtCodigoBarras.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoBarras.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundoGotFocus
        Me.txtCodigoBarras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoBarras.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoBarras.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCodigoBarras.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Escolha_Normal
        Me.txtCodigoBarras.Location = New System.Drawing.Point(384, 224)
        Me.txtCodigoBarras.MaxLength = 100
        Me.txtCodigoBarras.Name = "txtCodigoBarras"
        Me.txtCodigoBarras.Size = New System.Drawing.Size(136, 20)
        Me.txtCodigoBarras.TabIndex = 13
        Me.txtCodigoBarras.Tag = "OBRIGATORIO"
        Me.txtCodigoBarras.Text = "12345.45454.4544-5454"
        '
        'lblCodigoBarras
        '
        Me.lblCodigoBarras.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoBarras.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoBarras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoBarras.Location = New System.Drawing.Point(384, 208)
        Me.lblCodigoBarras.Name = "lblCodigoBarras"
        Me.lblCodigoBarras.Size = New System.Drawing.Size(112, 12)
        Me.lblCodigoBarras.TabIndex = 252
        Me.lblCodigoBarras.Text = "Código de Barras"
        Me.lblCodigoBarras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSaida
        '
        Me.txtSaida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaida.BackColor = System.Drawing.Color.White
        Me.txtSaida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorCinzaDeFundo
        Me.txtSaida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaida.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundoGotFocus
        Me.txtSaida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaida.ForeColor = System.Drawing.Color.Navy
        Me.txtSaida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Monetario
        Me.txtSaida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Escolha_Normal
        Me.txtSaida.Location = New System.Drawing.Point(568, 64)
        Me.txtSaida.MaxLength = 8
        Me.txtSaida.Name = "txtSaida"
        Me.txtSaida.Size = New System.Drawing.Size(136, 20)
        Me.txtSaida.TabIndex = 4
        Me.txtSaida.Tag = "OBRIGATORIO"
        Me.txtSaida.Text = "0,00"
        '
        'lblSaida
        '
        Me.lblSaida.BackColor = System.Drawing.Color.Transparent
        Me.lblSaida.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaida.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSaida.Location = New System.Drawing.Point(568, 48)
        Me.lblSaida.Name = "lblSaida"
        Me.lblSaida.Size = New System.Drawing.Size(72, 12)
        Me.lblSaida.TabIndex = 250
        Me.lblSaida.Text = "Saída"
        Me.lblSaida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDocumento
        '
        Me.txtDocumento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDocumento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorCinzaDeFundo
        Me.txtDocumento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDocumento.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundoGotFocus
        Me.txtDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocumento.ForeColor = System.Drawing.Color.Navy
        Me.txtDocumento.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtDocumento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Escolha_Normal
        Me.txtDocumento.Location = New System.Drawing.Point(200, 224)
        Me.txtDocumento.MaxLength = 100
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.Size = New System.Drawing.Size(136, 20)
        Me.txtDocumento.TabIndex = 12
        Me.txtDocumento.Tag = "OBRIGATORIO"
        Me.txtDocumento.Text = "123.4464.546-1456/2121"
        '
        'lblDocumento
        '
        Me.lblDocumento.BackColor = System.Drawing.Color.Transparent
        Me.lblDocumento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDocumento.Location = New System.Drawing.Point(200, 208)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(72, 12)
        Me.lblDocumento.TabIndex = 248
        Me.lblDocumento.Text = "Documento"
        Me.lblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCheque
        '
        Me.txtCheque.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorCinzaDeFundo
        Me.txtCheque.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundoGotFocus
        Me.txtCheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCheque.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Escolha_Normal
        Me.txtCheque.Location = New System.Drawing.Point(16, 224)
        Me.txtCheque.MaxLength = 100
        Me.txtCheque.Name = "txtCheque"
        Me.txtCheque.Size = New System.Drawing.Size(136, 20)
        Me.txtCheque.TabIndex = 11
        Me.txtCheque.Tag = "OBRIGATORIO"
        Me.txtCheque.Text = "134646-56"
        '
        'lblCheque
        '
        Me.lblCheque.BackColor = System.Drawing.Color.Transparent
        Me.lblCheque.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCheque.Location = New System.Drawing.Point(16, 208)
        Me.lblCheque.Name = "lblCheque"
        Me.lblCheque.Size = New System.Drawing.Size(72, 12)
        Me.lblCheque.TabIndex = 246
        Me.lblCheque.Text = "Nº Cheque"
        Me.lblCheque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHistorico3
        '
        Me.txtHistorico3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorCinzaDeFundo
        Me.txtHistorico3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico3.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundoGotFocus
        Me.txtHistorico3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistorico3.ForeColor = System.Drawing.Color.Navy
        Me.txtHistorico3.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtHistorico3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Escolha_Normal
        Me.txtHistorico3.Location = New System.Drawing.Point(384, 184)
        Me.txtHistorico3.MaxLength = 100
        Me.txtHistorico3.Name = "txtHistorico3"
        Me.txtHistorico3.Size = New System.Drawing.Size(320, 20)
        Me.txtHistorico3.TabIndex = 10
        Me.txtHistorico3.Tag = "OBRIGATORIO"
        Me.txtHistorico3.Text = "HISTORICO 3"
        '
        'lblHistorico3
        '
        Me.lblHistorico3.BackColor = System.Drawing.Color.Transparent
        Me.lblHistorico3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistorico3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHistorico3.Location = New System.Drawing.Point(384, 168)
        Me.lblHistorico3.Name = "lblHistorico3"
        Me.lblHistorico3.Size = New System.Drawing.Size(72, 12)
        Me.lblHistorico3.TabIndex = 244
        Me.lblHistorico3.Text = "Histórico 3"
        Me.lblHistorico3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHistorico2
        '
        Me.txtHistorico2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorCinzaDeFundo
        Me.txtHistorico2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico2.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundoGotFocus
        Me.txtHistorico2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistorico2.ForeColor = System.Drawing.Color.Navy
        Me.txtHistorico2.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtHistorico2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Escolha_Normal
        Me.txtHistorico2.Location = New System.Drawing.Point(16, 184)
        Me.txtHistorico2.MaxLength = 100
        Me.txtHistorico2.Name = "txtHistorico2"
        Me.txtHistorico2.Size = New System.Drawing.Size(320, 20)
        Me.txtHistorico2.TabIndex = 9
        Me.txtHistorico2.Tag = "OBRIGATORIO"
        Me.txtHistorico2.Text = "HISTORICO 2"
        '
        'lblHistorico2
        '
        Me.lblHistorico2.BackColor = System.Drawing.Color.Transparent
        Me.lblHistorico2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistorico2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHistorico2.Location = New System.Drawing.Point(16, 168)
        Me.lblHistorico2.Name = "lblHistorico2"
        Me.lblHistorico2.Size = New System.Drawing.Size(72, 12)
        Me.lblHistorico2.TabIndex = 242
        Me.lblHistorico2.Text = "Histórico 2"
        Me.lblHistorico2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHistorico1
        '
        Me.txtHistorico1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorCinzaDeFundo
        Me.txtHistorico1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico1.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundoGotFocus
        Me.txtHistorico1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistorico1.ForeColor = System.Drawing.Color.Navy
        Me.txtHistorico1.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtHistorico1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Escolha_Normal
        Me.txtHistorico1.Location = New System.Drawing.Point(384, 144)
        Me.txtHistorico1.MaxLength = 100
        Me.txtHistorico1.Name = "txtHistorico1"
        Me.txtHistorico1.Size = New System.Drawing.Size(320, 20)
        Me.txtHistorico1.TabIndex = 8
        Me.txtHistorico1.Tag = "OBRIGATORIO"
        Me.txtHistorico1.Text = "HISTORICO 1"
        '
        'lblHistorico1
        '
        Me.lblHistorico1.BackColor = System.Drawing.Color.Transparent
        Me.lblHistorico1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistorico1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHistorico1.Location = New System.Drawing.Point(384, 128)
        Me.lblHistorico1.Name = "lblHistorico1"
        Me.lblHistorico1.Size = New System.Drawing.Size(72, 12)
        Me.lblHistorico1.TabIndex = 240
        Me.lblHistorico1.Text = "Histórico 1"
        Me.lblHistorico1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFornecedor_Credor
        '
        Me.txtFornecedor_Credor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFornecedor_Credor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorCinzaDeFundo
        Me.txtFornecedor_Credor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtFornecedor_Credor.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundoGotFocus
        Me.txtFornecedor_Credor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFornecedor_Credor.ForeColor = System.Drawing.Color.Navy
        Me.txtFornecedor_Credor.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtFornecedor_Credor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Escolha_Normal
        Me.txtFornecedor_Credor.Location = New System.Drawing.Point(16, 144)
        Me.txtFornecedor_Credor.MaxLength = 100
        Me.txtFornecedor_Credor.Name = "txtFornecedor_Credor"
        Me.txtFornecedor_Credor.Size = New System.Drawing.Size(320, 20)
        Me.txtFornecedor_Credor.TabIndex = 7
        Me.txtFornecedor_Credor.Tag = "OBRIGATORIO"
        Me.txtFornecedor_Credor.Text = ""
        '
        'lblFornecedor_Credor
        '
        Me.lblFornecedor_Credor.BackColor = System.Drawing.Color.Transparent
        Me.lblFornecedor_Credor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFornecedor_Credor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFornecedor_Credor.Location = New System.Drawing.Point(16, 128)
        Me.lblFornecedor_Credor.Name = "lblFornecedor_Credor"
        Me.lblFornecedor_Credor.Size = New System.Drawing.Size(120, 12)
        Me.lblFornecedor_Credor.TabIndex = 238
        Me.lblFornecedor_Credor.Text = "Fornecedor / Credor"
        Me.lblFornecedor_Credor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlanoContas2
        '
        Me.txtPlanoContas2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas2.BackColor = System.Drawing.Color.White
        Me.txtPlanoContas2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorCinzaDeFundo
        Me.txtPlanoContas2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas2.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundoGotFocus
        Me.txtPlanoContas2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlanoContas2.ForeColor = System.Drawing.Color.Navy
        Me.txtPlanoContas2.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPlanoContas2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Escolha_Normal
        Me.txtPlanoContas2.Location = New System.Drawing.Point(384, 104)
        Me.txtPlanoContas2.MaxLength = 100
        Me.txtPlanoContas2.Name = "txtPlanoContas2"
        Me.txtPlanoContas2.ReadOnly = True
        Me.txtPlanoContas2.Size = New System.Drawing.Size(320, 20)
        Me.txtPlanoContas2.TabIndex = 6
        Me.txtPlanoContas2.Tag = "OBRIGATORIO"
        Me.txtPlanoContas2.Text = "DINHEIRO"
        '
        'lblPlanoContas2
        '
        Me.lblPlanoContas2.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanoContas2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlanoContas2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanoContas2.Location = New System.Drawing.Point(384, 88)
        Me.lblPlanoContas2.Name = "lblPlanoContas2"
        Me.lblPlanoContas2.Size = New System.Drawing.Size(128, 12)
        Me.lblPlanoContas2.TabIndex = 236
        Me.lblPlanoContas2.Text = "Plano de Contas 2"
        Me.lblPlanoContas2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlanoContas1
        '
        Me.txtPlanoContas1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas1.BackColor = System.Drawing.Color.White
        Me.txtPlanoContas1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorCinzaDeFundo
        Me.txtPlanoContas1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas1.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundoGotFocus
        Me.txtPlanoContas1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlanoContas1.ForeColor = System.Drawing.Color.Navy
        Me.txtPlanoContas1.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPlanoContas1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Escolha_Normal
        Me.txtPlanoContas1.Location = New System.Drawing.Point(16, 104)
        Me.txtPlanoContas1.MaxLength = 100
        Me.txtPlanoContas1.Name = "txtPlanoContas1"
        Me.txtPlanoContas1.ReadOnly = True
        Me.txtPlanoContas1.Size = New System.Drawing.Size(320, 20)
        Me.txtPlanoContas1.TabIndex = 5
        Me.txtPlanoContas1.Tag = "OBRIGATORIO"
        Me.txtPlanoContas1.Text = "ENTRADAS"
        '
        'lblPlanoContas1
        '
        Me.lblPlanoContas1.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanoContas1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlanoContas1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanoContas1.Location = New System.Drawing.Point(16, 88)
        Me.lblPlanoContas1.Name = "lblPlanoContas1"
        Me.lblPlanoContas1.Size = New System.Drawing.Size(112, 12)
        Me.lblPlanoContas1.TabIndex = 234
        Me.lblPlanoContas1.Text = "Plano de Contas 1"
        Me.lblPlanoContas1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEntrada
        '
        Me.txtEntrada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEntrada.BackColor = System.Drawing.Color.White
        Me.txtEntrada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorCinzaDeFundo
        Me.txtEntrada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEntrada.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundoGotFocus
        Me.txtEntrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntrada.ForeColor = System.Drawing.Color.Navy
        Me.txtEntrada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Monetario
        Me.txtEntrada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Escolha_Normal
        Me.txtEntrada.Location = New System.Drawing.Point(384, 64)
        Me.txtEntrada.MaxLength = 8
        Me.txtEntrada.Name = "txtEntrada"
        Me.txtEntrada.Size = New System.Drawing.Size(136, 20)
        Me.txtEntrada.TabIndex = 3
        Me.txtEntrada.Tag = "OBRIGATORIO"
        Me.txtEntrada.Text = "100,00"
        '
        'lblDataEmissao
        '
        Me.lblDataEmissao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataEmissao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataEmissao.Location = New System.Drawing.Point(200, 48)
        Me.lblDataEmissao.Name = "lblDataEmissao"
        Me.lblDataEmissao.Size = New System.Drawing.Size(104, 12)
        Me.lblDataEmissao.TabIndex = 232
        Me.lblDataEmissao.Text = "Data Vencimento"
        Me.lblDataEmissao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataLancamento
        '
        Me.lblDataLancamento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataLancamento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataLancamento.Location = New System.Drawing.Point(16, 48)
        Me.lblDataLancamento.Name = "lblDataLancamento"
        Me.lblDataLancamento.Size = New System.Drawing.Size(104, 12)
        Me.lblDataLancamento.TabIndex = 230
        Me.lblDataLancamento.Text = "Data Lançamento"
        Me.lblDataLancamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEntrada
        '
        Me.lblEntrada.BackColor = System.Drawing.Color.Transparent
        Me.lblEntrada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntrada.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEntrada.Location = New System.Drawing.Point(384, 48)
        Me.lblEntrada.Name = "lblEntrada"
        Me.lblEntrada.Size = New System.Drawing.Size(72, 12)
        Me.lblEntrada.TabIndex = 228
        Me.lblEntrada.Text = "Entrada"
        Me.lblEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Controls.Add(Me.GBoxCadastro)
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(736, 659)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'GridControl2.EmbeddedNavigator
        '
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(16, 544)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemLookUpEdit2})
        Me.GridControl2.Size = New System.Drawing.Size(560, 40)
        Me.GridControl2.TabIndex = 460
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView4})
        Me.GridControl2.Visible = False
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseFont = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Red
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseFont = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col2_Controle, Me.Col2_Compensado, Me.Col2_DtLcto, Me.Col2_DtEmissao, Me.Col2_Entrada, Me.Col2_Saida, Me.Col2_Saldo, Me.Col2_PL1, Me.Col2_PL2, Me.Col2_Historico1, Me.Col2_Cheque})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.GridControl = Me.GridControl2
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsPrint.UsePrintStyles = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorzLines = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col2_Controle, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col2_Controle
        '
        Me.Col2_Controle.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Controle.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_Controle.AppearanceCell.Options.UseFont = True
        Me.Col2_Controle.AppearanceCell.Options.UseForeColor = True
        Me.Col2_Controle.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_Controle.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col2_Controle.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Controle.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_Controle.AppearanceHeader.Options.UseFont = True
        Me.Col2_Controle.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_Controle.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_Controle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col2_Controle.Caption = "Controle"
        Me.Col2_Controle.FieldName = "Controle"
        Me.Col2_Controle.Name = "Col2_Controle"
        Me.Col2_Controle.OptionsColumn.AllowEdit = False
        Me.Col2_Controle.OptionsColumn.AllowFocus = False
        Me.Col2_Controle.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Controle.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_Controle.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Controle.OptionsColumn.ReadOnly = True
        Me.Col2_Controle.OptionsFilter.AllowAutoFilter = False
        Me.Col2_Controle.OptionsFilter.AllowFilter = False
        Me.Col2_Controle.Visible = True
        Me.Col2_Controle.VisibleIndex = 0
        Me.Col2_Controle.Width = 70
        '
        'Col2_Compensado
        '
        Me.Col2_Compensado.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Compensado.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_Compensado.AppearanceCell.Options.UseFont = True
        Me.Col2_Compensado.AppearanceCell.Options.UseForeColor = True
        Me.Col2_Compensado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Compensado.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_Compensado.AppearanceHeader.Options.UseFont = True
        Me.Col2_Compensado.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_Compensado.Caption = "Comp."
        Me.Col2_Compensado.FieldName = "Compensado"
        Me.Col2_Compensado.Name = "Col2_Compensado"
        Me.Col2_Compensado.OptionsColumn.AllowEdit = False
        Me.Col2_Compensado.OptionsColumn.AllowFocus = False
        Me.Col2_Compensado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Compensado.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_Compensado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Compensado.OptionsColumn.ReadOnly = True
        Me.Col2_Compensado.OptionsFilter.AllowAutoFilter = False
        Me.Col2_Compensado.OptionsFilter.AllowFilter = False
        Me.Col2_Compensado.Visible = True
        Me.Col2_Compensado.VisibleIndex = 1
        Me.Col2_Compensado.Width = 50
        '
        'Col2_DtLcto
        '
        Me.Col2_DtLcto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_DtLcto.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_DtLcto.AppearanceCell.Options.UseFont = True
        Me.Col2_DtLcto.AppearanceCell.Options.UseForeColor = True
        Me.Col2_DtLcto.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_DtLcto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col2_DtLcto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_DtLcto.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_DtLcto.AppearanceHeader.Options.UseFont = True
        Me.Col2_DtLcto.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_DtLcto.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_DtLcto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col2_DtLcto.Caption = "Lançamento"
        Me.Col2_DtLcto.DisplayFormat.FormatString = "d"
        Me.Col2_DtLcto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Col2_DtLcto.FieldName = "Data Lançamento"
        Me.Col2_DtLcto.Name = "Col2_DtLcto"
        Me.Col2_DtLcto.OptionsColumn.AllowEdit = False
        Me.Col2_DtLcto.OptionsColumn.AllowFocus = False
        Me.Col2_DtLcto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_DtLcto.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_DtLcto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_DtLcto.OptionsColumn.ReadOnly = True
        Me.Col2_DtLcto.OptionsFilter.AllowAutoFilter = False
        Me.Col2_DtLcto.OptionsFilter.AllowFilter = False
        Me.Col2_DtLcto.Visible = True
        Me.Col2_DtLcto.VisibleIndex = 2
        Me.Col2_DtLcto.Width = 85
        '
        'Col2_DtEmissao
        '
        Me.Col2_DtEmissao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_DtEmissao.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_DtEmissao.AppearanceCell.Options.UseFont = True
        Me.Col2_DtEmissao.AppearanceCell.Options.UseForeColor = True
        Me.Col2_DtEmissao.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_DtEmissao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col2_DtEmissao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_DtEmissao.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_DtEmissao.AppearanceHeader.Options.UseFont = True
        Me.Col2_DtEmissao.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_DtEmissao.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_DtEmissao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col2_DtEmissao.Caption = "Vencimento"
        Me.Col2_DtEmissao.DisplayFormat.FormatString = "d"
        Me.Col2_DtEmissao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Col2_DtEmissao.FieldName = "Data Emissão"
        Me.Col2_DtEmissao.Name = "Col2_DtEmissao"
        Me.Col2_DtEmissao.OptionsColumn.AllowEdit = False
        Me.Col2_DtEmissao.OptionsColumn.AllowFocus = False
        Me.Col2_DtEmissao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_DtEmissao.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_DtEmissao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_DtEmissao.OptionsColumn.ReadOnly = True
        Me.Col2_DtEmissao.OptionsFilter.AllowAutoFilter = False
        Me.Col2_DtEmissao.OptionsFilter.AllowFilter = False
        Me.Col2_DtEmissao.Visible = True
        Me.Col2_DtEmissao.VisibleIndex = 3
        Me.Col2_DtEmissao.Width = 82
        '
        'Col2_Entrada
        '
        Me.Col2_Entrada.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Entrada.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_Entrada.AppearanceCell.Options.UseFont = True
        Me.Col2_Entrada.AppearanceCell.Options.UseForeColor = True
        Me.Col2_Entrada.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_Entrada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col2_Entrada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Entrada.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_Entrada.AppearanceHeader.Options.UseFont = True
        Me.Col2_Entrada.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_Entrada.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_Entrada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col2_Entrada.Caption = "Entrada"
        Me.Col2_Entrada.DisplayFormat.FormatString = "n2"
    End Sub

End Class
