Partial Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'txtVendaLiquida
        '
        Me.txtVendaLiquida.MaxLength = 10
        Me.txtVendaLiquida.Name = "txtVendaLiquida"
        Me.txtVendaLiquida.Size = New System.Drawing.Size(72, 20)
        Me.txtVendaLiquida.TabIndex = 79
        Me.txtVendaLiquida.Tag = ""
        Me.txtVendaLiquida.Text = "0,00"
        Me.txtVendaLiquida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalizadorSuprimento
        '
        Me.txtTotalizadorSuprimento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorSuprimento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorSuprimento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorSuprimento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorSuprimento.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorSuprimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorSuprimento.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorSuprimento.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorSuprimento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorSuprimento.Location = New System.Drawing.Point(872, 348)
        Me.txtTotalizadorSuprimento.MaxLength = 10
        Me.txtTotalizadorSuprimento.Name = "txtTotalizadorSuprimento"
        Me.txtTotalizadorSuprimento.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorSuprimento.TabIndex = 77
        Me.txtTotalizadorSuprimento.Tag = ""
        Me.txtTotalizadorSuprimento.Text = "0,00"
        Me.txtTotalizadorSuprimento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(624, 348)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(280, 20)
        Me.Label39.TabIndex = 337
        Me.Label39.Text = "(Totalizador de Suprimento)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalizadorGeral
        '
        Me.txtTotalizadorGeral.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorGeral.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorGeral.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorGeral.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorGeral.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorGeral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorGeral.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorGeral.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorGeral.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorGeral.Location = New System.Drawing.Point(872, 372)
        Me.txtTotalizadorGeral.MaxLength = 10
        Me.txtTotalizadorGeral.Name = "txtTotalizadorGeral"
        Me.txtTotalizadorGeral.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorGeral.TabIndex = 78
        Me.txtTotalizadorGeral.Tag = ""
        Me.txtTotalizadorGeral.Text = "0,00"
        Me.txtTotalizadorGeral.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(624, 372)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(280, 20)
        Me.Label40.TabIndex = 335
        Me.Label40.Text = "(Totalizador Geral)"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVendaBruta
        '
        Me.txtVendaBruta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVendaBruta.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtVendaBruta.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtVendaBruta.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtVendaBruta.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtVendaBruta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVendaBruta.ForeColor = System.Drawing.Color.Navy
        Me.txtVendaBruta.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtVendaBruta.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtVendaBruta.Location = New System.Drawing.Point(872, 396)
        Me.txtVendaBruta.MaxLength = 10
        Me.txtVendaBruta.Name = "txtVendaBruta"
        Me.txtVendaBruta.Size = New System.Drawing.Size(88, 20)
        Me.txtVendaBruta.TabIndex = 80
        Me.txtVendaBruta.Tag = ""
        Me.txtVendaBruta.Text = "0,00"
        Me.txtVendaBruta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(624, 396)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(96, 20)
        Me.Label41.TabIndex = 333
        Me.Label41.Text = "(Venda Líquida)"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalizadorSubstituicaoTributariaISSQN
        '
        Me.txtTotalizadorSubstituicaoTributariaISSQN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorSubstituicaoTributariaISSQN.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorSubstituicaoTributariaISSQN.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorSubstituicaoTributariaISSQN.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorSubstituicaoTributariaISSQN.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorSubstituicaoTributariaISSQN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorSubstituicaoTributariaISSQN.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorSubstituicaoTributariaISSQN.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorSubstituicaoTributariaISSQN.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorSubstituicaoTributariaISSQN.Location = New System.Drawing.Point(872, 300)
        Me.txtTotalizadorSubstituicaoTributariaISSQN.MaxLength = 10
        Me.txtTotalizadorSubstituicaoTributariaISSQN.Name = "txtTotalizadorSubstituicaoTributariaISSQN"
        Me.txtTotalizadorSubstituicaoTributariaISSQN.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorSubstituicaoTributariaISSQN.TabIndex = 75
        Me.txtTotalizadorSubstituicaoTributariaISSQN.Tag = ""
        Me.txtTotalizadorSubstituicaoTributariaISSQN.Text = "0,00"
        Me.txtTotalizadorSubstituicaoTributariaISSQN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(624, 300)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(280, 20)
        Me.Label42.TabIndex = 331
        Me.Label42.Text = "(Totalizador de Substituição Tributária de ISSQN)"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalizadorNaoIncidenciaISSQN
        '
        Me.txtTotalizadorNaoIncidenciaISSQN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorNaoIncidenciaISSQN.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorNaoIncidenciaISSQN.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorNaoIncidenciaISSQN.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorNaoIncidenciaISSQN.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorNaoIncidenciaISSQN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorNaoIncidenciaISSQN.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorNaoIncidenciaISSQN.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorNaoIncidenciaISSQN.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorNaoIncidenciaISSQN.Location = New System.Drawing.Point(872, 252)
        Me.txtTotalizadorNaoIncidenciaISSQN.MaxLength = 10
        Me.txtTotalizadorNaoIncidenciaISSQN.Name = "txtTotalizadorNaoIncidenciaISSQN"
        Me.txtTotalizadorNaoIncidenciaISSQN.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorNaoIncidenciaISSQN.TabIndex = 73
        Me.txtTotalizadorNaoIncidenciaISSQN.Tag = ""
        Me.txtTotalizadorNaoIncidenciaISSQN.Text = "0,00"
        Me.txtTotalizadorNaoIncidenciaISSQN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(624, 252)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(280, 20)
        Me.Label43.TabIndex = 329
        Me.Label43.Text = "(Totalizador de Não Incidência de ISSQN)"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalizadorSubstituicaoTributariaICMS
        '
        Me.txtTotalizadorSubstituicaoTributariaICMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorSubstituicaoTributariaICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorSubstituicaoTributariaICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorSubstituicaoTributariaICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorSubstituicaoTributariaICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorSubstituicaoTributariaICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorSubstituicaoTributariaICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorSubstituicaoTributariaICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorSubstituicaoTributariaICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorSubstituicaoTributariaICMS.Location = New System.Drawing.Point(872, 276)
        Me.txtTotalizadorSubstituicaoTributariaICMS.MaxLength = 10
        Me.txtTotalizadorSubstituicaoTributariaICMS.Name = "txtTotalizadorSubstituicaoTributariaICMS"
        Me.txtTotalizadorSubstituicaoTributariaICMS.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorSubstituicaoTributariaICMS.TabIndex = 74
        Me.txtTotalizadorSubstituicaoTributariaICMS.Tag = ""
        Me.txtTotalizadorSubstituicaoTributariaICMS.Text = "0,00"
        Me.txtTotalizadorSubstituicaoTributariaICMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(624, 276)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(280, 20)
        Me.Label45.TabIndex = 325
        Me.Label45.Text = "(Totalizador de Substituição Tributária de ICMS)"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalizadorNaoIncidenciaICMS
        '
        Me.txtTotalizadorNaoIncidenciaICMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorNaoIncidenciaICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorNaoIncidenciaICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorNaoIncidenciaICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorNaoIncidenciaICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorNaoIncidenciaICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorNaoIncidenciaICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorNaoIncidenciaICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorNaoIncidenciaICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorNaoIncidenciaICMS.Location = New System.Drawing.Point(872, 228)
        Me.txtTotalizadorNaoIncidenciaICMS.MaxLength = 10
        Me.txtTotalizadorNaoIncidenciaICMS.Name = "txtTotalizadorNaoIncidenciaICMS"
        Me.txtTotalizadorNaoIncidenciaICMS.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorNaoIncidenciaICMS.TabIndex = 72
        Me.txtTotalizadorNaoIncidenciaICMS.Tag = ""
        Me.txtTotalizadorNaoIncidenciaICMS.Text = "0,00"
        Me.txtTotalizadorNaoIncidenciaICMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(624, 228)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(280, 20)
        Me.Label46.TabIndex = 323
        Me.Label46.Text = "(Totalizador de Não Incidência de ICMS)"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalizadorDescontoISSQN
        '
        Me.txtTotalizadorDescontoISSQN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorDescontoISSQN.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorDescontoISSQN.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorDescontoISSQN.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorDescontoISSQN.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorDescontoISSQN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorDescontoISSQN.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorDescontoISSQN.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorDescontoISSQN.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorDescontoISSQN.Location = New System.Drawing.Point(872, 156)
        Me.txtTotalizadorDescontoISSQN.MaxLength = 10
        Me.txtTotalizadorDescontoISSQN.Name = "txtTotalizadorDescontoISSQN"
        Me.txtTotalizadorDescontoISSQN.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorDescontoISSQN.TabIndex = 69
        Me.txtTotalizadorDescontoISSQN.Tag = ""
        Me.txtTotalizadorDescontoISSQN.Text = "0,00"
        Me.txtTotalizadorDescontoISSQN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(624, 156)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(280, 20)
        Me.Label35.TabIndex = 321
        Me.Label35.Text = "(Totalizador de Descontos em ISSQN)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalizadorIsencaoICMS
        '
        Me.txtTotalizadorIsencaoICMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorIsencaoICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorIsencaoICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorIsencaoICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorIsencaoICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorIsencaoICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorIsencaoICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorIsencaoICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorIsencaoICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorIsencaoICMS.Location = New System.Drawing.Point(872, 180)
        Me.txtTotalizadorIsencaoICMS.MaxLength = 10
        Me.txtTotalizadorIsencaoICMS.Name = "txtTotalizadorIsencaoICMS"
        Me.txtTotalizadorIsencaoICMS.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorIsencaoICMS.TabIndex = 70
        Me.txtTotalizadorIsencaoICMS.Tag = ""
        Me.txtTotalizadorIsencaoICMS.Text = "0,00"
        Me.txtTotalizadorIsencaoICMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(624, 180)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(280, 20)
        Me.Label36.TabIndex = 319
        Me.Label36.Text = "(Totalizador de Insenção de ICMS)"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalizadorIsencaoISSQN
        '
        Me.txtTotalizadorIsencaoISSQN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorIsencaoISSQN.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorIsencaoISSQN.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorIsencaoISSQN.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorIsencaoISSQN.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorIsencaoISSQN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorIsencaoISSQN.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorIsencaoISSQN.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorIsencaoISSQN.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorIsencaoISSQN.Location = New System.Drawing.Point(872, 204)
        Me.txtTotalizadorIsencaoISSQN.MaxLength = 10
        Me.txtTotalizadorIsencaoISSQN.Name = "txtTotalizadorIsencaoISSQN"
        Me.txtTotalizadorIsencaoISSQN.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorIsencaoISSQN.TabIndex = 71
        Me.txtTotalizadorIsencaoISSQN.Tag = ""
        Me.txtTotalizadorIsencaoISSQN.Text = "0,00"
        Me.txtTotalizadorIsencaoISSQN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(624, 204)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(280, 20)
        Me.Label37.TabIndex = 317
        Me.Label37.Text = "(Totalizador de Insenção de ISSQN)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalizadorDescontoICMS
        '
        Me.txtTotalizadorDescontoICMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorDescontoICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorDescontoICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorDescontoICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorDescontoICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorDescontoICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorDescontoICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorDescontoICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorDescontoICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorDescontoICMS.Location = New System.Drawing.Point(872, 132)
        Me.txtTotalizadorDescontoICMS.MaxLength = 10
        Me.txtTotalizadorDescontoICMS.Name = "txtTotalizadorDescontoICMS"
        Me.txtTotalizadorDescontoICMS.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorDescontoICMS.TabIndex = 68
        Me.txtTotalizadorDescontoICMS.Tag = ""
        Me.txtTotalizadorDescontoICMS.Text = "0,00"
        Me.txtTotalizadorDescontoICMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(624, 132)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(280, 20)
        Me.Label38.TabIndex = 315
        Me.Label38.Text = "(Totalizador de Descontos em ICMS)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalizadorAcrescimosISSQN
        '
        Me.txtTotalizadorAcrescimosISSQN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorAcrescimosISSQN.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorAcrescimosISSQN.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorAcrescimosISSQN.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorAcrescimosISSQN.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorAcrescimosISSQN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorAcrescimosISSQN.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorAcrescimosISSQN.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorAcrescimosISSQN.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorAcrescimosISSQN.Location = New System.Drawing.Point(872, 60)
        Me.txtTotalizadorAcrescimosISSQN.MaxLength = 10
        Me.txtTotalizadorAcrescimosISSQN.Name = "txtTotalizadorAcrescimosISSQN"
        Me.txtTotalizadorAcrescimosISSQN.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorAcrescimosISSQN.TabIndex = 65
        Me.txtTotalizadorAcrescimosISSQN.Tag = ""
        Me.txtTotalizadorAcrescimosISSQN.Text = "0,00"
        Me.txtTotalizadorAcrescimosISSQN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(624, 60)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(280, 20)
        Me.Label34.TabIndex = 313
        Me.Label34.Text = "(Totalizador de Acréscimos em ISSQN)"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalizadorCancelamentoICMS
        '
        Me.txtTotalizadorCancelamentoICMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorCancelamentoICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorCancelamentoICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorCancelamentoICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorCancelamentoICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorCancelamentoICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorCancelamentoICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorCancelamentoICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorCancelamentoICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorCancelamentoICMS.Location = New System.Drawing.Point(872, 84)
        Me.txtTotalizadorCancelamentoICMS.MaxLength = 10
        Me.txtTotalizadorCancelamentoICMS.Name = "txtTotalizadorCancelamentoICMS"
        Me.txtTotalizadorCancelamentoICMS.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorCancelamentoICMS.TabIndex = 66
        Me.txtTotalizadorCancelamentoICMS.Tag = ""
        Me.txtTotalizadorCancelamentoICMS.Text = "0,00"
        Me.txtTotalizadorCancelamentoICMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(624, 84)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(280, 20)
        Me.Label33.TabIndex = 311
        Me.Label33.Text = "(Totalizador de Cancelamentos em ICMS)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalizadorCancelamentoISSQN
        '
        Me.txtTotalizadorCancelamentoISSQN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorCancelamentoISSQN.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorCancelamentoISSQN.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorCancelamentoISSQN.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorCancelamentoISSQN.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorCancelamentoISSQN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorCancelamentoISSQN.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorCancelamentoISSQN.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorCancelamentoISSQN.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorCancelamentoISSQN.Location = New System.Drawing.Point(872, 108)
        Me.txtTotalizadorCancelamentoISSQN.MaxLength = 10
        Me.txtTotalizadorCancelamentoISSQN.Name = "txtTotalizadorCancelamentoISSQN"
        Me.txtTotalizadorCancelamentoISSQN.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorCancelamentoISSQN.TabIndex = 67
        Me.txtTotalizadorCancelamentoISSQN.Tag = ""
        Me.txtTotalizadorCancelamentoISSQN.Text = "0,00"
        Me.txtTotalizadorCancelamentoISSQN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(624, 108)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(280, 20)
        Me.Label32.TabIndex = 309
        Me.Label32.Text = "(Totalizador de Cancelamentos em ISSQN)"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalizadorAcrescimosICMS
        '
        Me.txtTotalizadorAcrescimosICMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorAcrescimosICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorAcrescimosICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTotalizadorAcrescimosICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorAcrescimosICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTotalizadorAcrescimosICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorAcrescimosICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorAcrescimosICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTotalizadorAcrescimosICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTotalizadorAcrescimosICMS.Location = New System.Drawing.Point(872, 36)
        Me.txtTotalizadorAcrescimosICMS.MaxLength = 10
        Me.txtTotalizadorAcrescimosICMS.Name = "txtTotalizadorAcrescimosICMS"
        Me.txtTotalizadorAcrescimosICMS.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorAcrescimosICMS.TabIndex = 64
        Me.txtTotalizadorAcrescimosICMS.Tag = ""
        Me.txtTotalizadorAcrescimosICMS.Text = "0,00"
        Me.txtTotalizadorAcrescimosICMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(624, 36)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(280, 20)
        Me.Label31.TabIndex = 307
        Me.Label31.Text = "(Totalizador de Acréscimos em ICMS)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP16
        '
        Me.cbTP16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP16.ForeColor = System.Drawing.Color.Navy
        Me.cbTP16.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP16.Location = New System.Drawing.Point(392, 396)
        Me.cbTP16.Name = "cbTP16"
        Me.cbTP16.Size = New System.Drawing.Size(56, 20)
        Me.cbTP16.TabIndex = 61
        '
        'txtTP16
        '
        Me.txtTP16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP16.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP16.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTP16.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP16.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTP16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP16.ForeColor = System.Drawing.Color.Navy
        Me.txtTP16.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTP16.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTP16.Location = New System.Drawing.Point(456, 396)
        Me.txtTP16.MaxLength = 5
        Me.txtTP16.Name = "txtTP16"
        Me.txtTP16.Size = New System.Drawing.Size(48, 20)
        Me.txtTP16.TabIndex = 62
        Me.txtTP16.Tag = "OBRIGATORIO"
        Me.txtTP16.Text = "00,00"
        Me.txtTP16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(272, 396)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 20)
        Me.Label16.TabIndex = 306
        Me.Label16.Text = "Totalizador Parcial (16)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP15
        '
        Me.cbTP15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP15.ForeColor = System.Drawing.Color.Navy
        Me.cbTP15.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP15.Location = New System.Drawing.Point(392, 372)
        Me.cbTP15.Name = "cbTP15"
        Me.cbTP15.Size = New System.Drawing.Size(56, 20)
        Me.cbTP15.TabIndex = 58
        '
        'txtTP15
        '
        Me.txtTP15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP15.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP15.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTP15.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP15.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTP15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP15.ForeColor = System.Drawing.Color.Navy
        Me.txtTP15.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTP15.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTP15.Location = New System.Drawing.Point(456, 372)
        Me.txtTP15.MaxLength = 5
        Me.txtTP15.Name = "txtTP15"
        Me.txtTP15.Size = New System.Drawing.Size(48, 20)
        Me.txtTP15.TabIndex = 59
        Me.txtTP15.Tag = "OBRIGATORIO"
        Me.txtTP15.Text = "00,00"
        Me.txtTP15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(272, 372)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(128, 20)
        Me.Label18.TabIndex = 301
        Me.Label18.Text = "Totalizador Parcial (15)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP14
        '
        Me.cbTP14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP14.ForeColor = System.Drawing.Color.Navy
        Me.cbTP14.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP14.Location = New System.Drawing.Point(392, 348)
        Me.cbTP14.Name = "cbTP14"
        Me.cbTP14.Size = New System.Drawing.Size(56, 20)
        Me.cbTP14.TabIndex = 55
        '
        'txtTP14
        '
        Me.txtTP14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP14.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP14.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTP14.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP14.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTP14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP14.ForeColor = System.Drawing.Color.Navy
        Me.txtTP14.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTP14.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTP14.Location = New System.Drawing.Point(456, 348)
        Me.txtTP14.MaxLength = 5
        Me.txtTP14.Name = "txtTP14"
        Me.txtTP14.Size = New System.Drawing.Size(48, 20)
        Me.txtTP14.TabIndex = 56
        Me.txtTP14.Tag = "OBRIGATORIO"
        Me.txtTP14.Text = "00,00"
        Me.txtTP14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(272, 348)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(128, 20)
        Me.Label20.TabIndex = 296
        Me.Label20.Text = "Totalizador Parcial (14)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP13
        '
        Me.cbTP13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP13.ForeColor = System.Drawing.Color.Navy
        Me.cbTP13.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP13.Location = New System.Drawing.Point(392, 324)
        Me.cbTP13.Name = "cbTP13"
        Me.cbTP13.Size = New System.Drawing.Size(56, 20)
        Me.cbTP13.TabIndex = 52
        '
        'txtTP13
        '
        Me.txtTP13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP13.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP13.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtTP13.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP13.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtTP13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP13.ForeColor = System.Drawing.Color.Navy
        Me.txtTP13.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMonetario
        Me.txtTP13.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Roman
        Me.txtTP13.Location = New System.Drawing.Point(456, 324)
        Me.txtTP13.MaxLength = 5
        Me.txtTP13.Name = "txtTP13"
        Me.txtTP13.Size = New System.Drawing.Size(48, 20)
        Me.txtTP13.TabIndex = 53
        Me.txtTP13.Tag = "OBRIGATORIO"
        Me.txtTP13.Text = "00,00"
        Me.txtTP13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(272, 324)
        Me.Label22.Name = "Label22"
    End Sub
End Class
