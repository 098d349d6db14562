Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'txtTotalizadorCancelamentoICMS
        '
        Me.txtTotalizadorCancelamentoICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorCancelamentoICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTotalizadorCancelamentoICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorCancelamentoICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTotalizadorCancelamentoICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorCancelamentoICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorCancelamentoICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTotalizadorCancelamentoICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTotalizadorCancelamentoICMS.Location = New System.Drawing.Point(872, 83)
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
        Me.Label33.Location = New System.Drawing.Point(624, 83)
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
        Me.txtTotalizadorCancelamentoISSQN.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTotalizadorCancelamentoISSQN.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorCancelamentoISSQN.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTotalizadorCancelamentoISSQN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorCancelamentoISSQN.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorCancelamentoISSQN.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTotalizadorCancelamentoISSQN.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTotalizadorCancelamentoISSQN.Location = New System.Drawing.Point(872, 107)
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
        Me.Label32.Location = New System.Drawing.Point(624, 107)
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
        Me.txtTotalizadorAcrescimosICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTotalizadorAcrescimosICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorAcrescimosICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTotalizadorAcrescimosICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorAcrescimosICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorAcrescimosICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTotalizadorAcrescimosICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTotalizadorAcrescimosICMS.Location = New System.Drawing.Point(872, 35)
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
        Me.Label31.Location = New System.Drawing.Point(624, 35)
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
        Me.cbTP16.Location = New System.Drawing.Point(392, 395)
        Me.cbTP16.Name = "cbTP16"
        Me.cbTP16.Size = New System.Drawing.Size(56, 20)
        Me.cbTP16.TabIndex = 61
        '
        'txtTP16
        '
        Me.txtTP16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP16.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP16.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTP16.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP16.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTP16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP16.ForeColor = System.Drawing.Color.Navy
        Me.txtTP16.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP16.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTP16.Location = New System.Drawing.Point(456, 395)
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
        Me.Label16.Location = New System.Drawing.Point(272, 395)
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
        Me.cbTP15.Location = New System.Drawing.Point(392, 371)
        Me.cbTP15.Name = "cbTP15"
        Me.cbTP15.Size = New System.Drawing.Size(56, 20)
        Me.cbTP15.TabIndex = 58
        '
        'txtTP15
        '
        Me.txtTP15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP15.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP15.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTP15.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP15.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTP15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP15.ForeColor = System.Drawing.Color.Navy
        Me.txtTP15.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP15.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTP15.Location = New System.Drawing.Point(456, 371)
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
        Me.Label18.Location = New System.Drawing.Point(272, 371)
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
        Me.cbTP14.Location = New System.Drawing.Point(392, 347)
        Me.cbTP14.Name = "cbTP14"
        Me.cbTP14.Size = New System.Drawing.Size(56, 20)
        Me.cbTP14.TabIndex = 55
        '
        'txtTP14
        '
        Me.txtTP14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP14.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP14.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTP14.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP14.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTP14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP14.ForeColor = System.Drawing.Color.Navy
        Me.txtTP14.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP14.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTP14.Location = New System.Drawing.Point(456, 347)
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
        Me.Label20.Location = New System.Drawing.Point(272, 347)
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
        Me.cbTP13.Location = New System.Drawing.Point(392, 323)
        Me.cbTP13.Name = "cbTP13"
        Me.cbTP13.Size = New System.Drawing.Size(56, 20)
        Me.cbTP13.TabIndex = 52
        '
        'txtTP13
        '
        Me.txtTP13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP13.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP13.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTP13.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP13.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTP13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP13.ForeColor = System.Drawing.Color.Navy
        Me.txtTP13.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP13.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTP13.Location = New System.Drawing.Point(456, 323)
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
        Me.Label22.Location = New System.Drawing.Point(272, 323)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(128, 20)
        Me.Label22.TabIndex = 291
        Me.Label22.Text = "Totalizador Parcial (13)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP12
        '
        Me.cbTP12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP12.ForeColor = System.Drawing.Color.Navy
        Me.cbTP12.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP12.Location = New System.Drawing.Point(392, 299)
        Me.cbTP12.Name = "cbTP12"
        Me.cbTP12.Size = New System.Drawing.Size(56, 20)
        Me.cbTP12.TabIndex = 49
        '
        'txtTP12
        '
        Me.txtTP12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTP12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP12.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTP12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP12.ForeColor = System.Drawing.Color.Navy
        Me.txtTP12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTP12.Location = New System.Drawing.Point(456, 299)
        Me.txtTP12.MaxLength = 5
        Me.txtTP12.Name = "txtTP12"
        Me.txtTP12.Size = New System.Drawing.Size(48, 20)
        Me.txtTP12.TabIndex = 50
        Me.txtTP12.Tag = "OBRIGATORIO"
        Me.txtTP12.Text = "00,00"
        Me.txtTP12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(272, 299)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(128, 20)
        Me.Label24.TabIndex = 286
        Me.Label24.Text = "Totalizador Parcial (12)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP11
        '
        Me.cbTP11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP11.ForeColor = System.Drawing.Color.Navy
        Me.cbTP11.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP11.Location = New System.Drawing.Point(392, 275)
        Me.cbTP11.Name = "cbTP11"
        Me.cbTP11.Size = New System.Drawing.Size(56, 20)
        Me.cbTP11.TabIndex = 46
        '
        'txtTP11
        '
        Me.txtTP11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTP11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP11.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTP11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP11.ForeColor = System.Drawing.Color.Navy
        Me.txtTP11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTP11.Location = New System.Drawing.Point(456, 275)
        Me.txtTP11.MaxLength = 5
        Me.txtTP11.Name = "txtTP11"
        Me.txtTP11.Size = New System.Drawing.Size(48, 20)
        Me.txtTP11.TabIndex = 47
        Me.txtTP11.Tag = "OBRIGATORIO"
        Me.txtTP11.Text = "00,00"
        Me.txtTP11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(272, 275)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(128, 20)
        Me.Label26.TabIndex = 281
        Me.Label26.Text = "Totalizador Parcial (11)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP10
        '
        Me.cbTP10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP10.ForeColor = System.Drawing.Color.Navy
        Me.cbTP10.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP10.Location = New System.Drawing.Point(392, 251)
        Me.cbTP10.Name = "cbTP10"
        Me.cbTP10.Size = New System.Drawing.Size(56, 20)
        Me.cbTP10.TabIndex = 43
        '
        'txtTP10
        '
        Me.txtTP10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTP10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP10.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTP10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP10.ForeColor = System.Drawing.Color.Navy
        Me.txtTP10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTP10.Location = New System.Drawing.Point(456, 251)
        Me.txtTP10.MaxLength = 5
        Me.txtTP10.Name = "txtTP10"
        Me.txtTP10.Size = New System.Drawing.Size(48, 20)
        Me.txtTP10.TabIndex = 44
        Me.txtTP10.Tag = "OBRIGATORIO"
        Me.txtTP10.Text = "00,00"
        Me.txtTP10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(272, 251)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(128, 20)
        Me.Label28.TabIndex = 276
        Me.Label28.Text = "Totalizador Parcial (10)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP09
        '
        Me.cbTP09.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP09.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP09.ForeColor = System.Drawing.Color.Navy
        Me.cbTP09.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP09.Location = New System.Drawing.Point(392, 227)
        Me.cbTP09.Name = "cbTP09"
        Me.cbTP09.Size = New System.Drawing.Size(56, 20)
        Me.cbTP09.TabIndex = 40
        '
        'txtTP09
        '
        Me.txtTP09.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP09.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP09.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTP09.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP09.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTP09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP09.ForeColor = System.Drawing.Color.Navy
        Me.txtTP09.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP09.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTP09.Location = New System.Drawing.Point(456, 227)
        Me.txtTP09.MaxLength = 5
        Me.txtTP09.Name = "txtTP09"
        Me.txtTP09.Size = New System.Drawing.Size(48, 20)
        Me.txtTP09.TabIndex = 41
        Me.txtTP09.Tag = "OBRIGATORIO"
        Me.txtTP09.Text = "00,00"
        Me.txtTP09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(272, 227)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(128, 20)
        Me.Label30.TabIndex = 271
        Me.Label30.Text = "Totalizador Parcial (09)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP08
        '
        Me.cbTP08.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP08.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP08.ForeColor = System.Drawing.Color.Navy
        Me.cbTP08.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP08.Location = New System.Drawing.Point(392, 203)
        Me.cbTP08.Name = "cbTP08"
        Me.cbTP08.Size = New System.Drawing.Size(56, 20)
        Me.cbTP08.TabIndex = 37
        '
        'txtTP08
        '
        Me.txtTP08.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP08.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP08.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTP08.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP08.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTP08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP08.ForeColor = System.Drawing.Color.Navy
        Me.txtTP08.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP08.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTP08.Location = New System.Drawing.Point(456, 203)
        Me.txtTP08.MaxLength = 5
        Me.txtTP08.Name = "txtTP08"
        Me.txtTP08.Size = New System.Drawing.Size(48, 20)
        Me.txtTP08.TabIndex = 38
        Me.txtTP08.Tag = "OBRIGATORIO"
        Me.txtTP08.Text = "00,00"
        Me.txtTP08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(272, 203)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 20)
        Me.Label8.TabIndex = 266
        Me.Label8.Text = "Totalizador Parcial (08)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP07
        '
        Me.cbTP07.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP07.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP07.ForeColor = System.Drawing.Color.Navy
        Me.cbTP07.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP07.Location = New System.Drawing.Point(392, 179)
        Me.cbTP07.Name = "cbTP07"
        Me.cbTP07.Size = New System.Drawing.Size(56, 20)
        Me.cbTP07.TabIndex = 34
        '
        'txtTP07
        '
        Me.txtTP07.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP07.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP07.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTP07.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP07.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTP07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP07.ForeColor = System.Drawing.Color.Navy
        Me.txtTP07.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP07.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTP07.Location = New System.Drawing.Point(456, 179)
        Me.txtTP07.MaxLength = 5
        Me.txtTP07.Name = "txtTP07"
        Me.txtTP07.Size = New System.Drawing.Size(48, 20)
        Me.txtTP07.TabIndex = 35
        Me.txtTP07.Tag = "OBRIGATORIO"
        Me.txtTP07.Text = "00,00"
        Me.txtTP07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(272, 179)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 20)
        Me.Label10.TabIndex = 261
        Me.Label10.Text = "Totalizador Parcial (07)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP06
        '
        Me.cbTP06.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP06.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP06.ForeColor = System.Drawing.Color.Navy
        Me.cbTP06.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP06.Location = New System.Drawing.Point(392, 155)
        Me.cbTP06.Name = "cbTP06"
        Me.cbTP06.Size = New System.Drawing.Size(56, 20)
        Me.cbTP06.TabIndex = 31
        '
        'txtTP06
        '
        Me.txtTP06.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP06.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP06.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTP06.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP06.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTP06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP06.ForeColor = System.Drawing.Color.Navy
        Me.txtTP06.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP06.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTP06.Location = New System.Drawing.Point(456, 155)
        Me.txtTP06.MaxLength = 5
        Me.txtTP06.Name = "txtTP06"
        Me.txtTP06.Size = New System.Drawing.Size(48, 20)
        Me.txtTP06.TabIndex = 32
        Me.txtTP06.Tag = "OBRIGATORIO"
        Me.txtTP06.Text = "00,00"
        Me.txtTP06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(272, 155)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 20)
        Me.Label12.TabIndex = 256
        Me.Label12.Text = "Totalizador Parcial (06)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP05
        '
        Me.cbTP05.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP05.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP05.ForeColor = System.Drawing.Color.Navy
        Me.cbTP05.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP05.Location = New System.Drawing.Point(392, 131)
        Me.cbTP05.Name = "cbTP05"
        Me.cbTP05.Size = New System.Drawing.Size(56, 20)
        Me.cbTP05.TabIndex = 28
        '
        'txtTP05
        '
        Me.txtTP05.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP05.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP05.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTP05.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP05.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTP05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP05.ForeColor = System.Drawing.Color.Navy
        Me.txtTP05.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP05.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTP05.Location = New System.Drawing.Point(456, 131)
        Me.txtTP05.MaxLength = 5
        Me.txtTP05.Name = "txtTP05"
        Me.txtTP05.Size = New System.Drawing.Size(48, 20)
        Me.txtTP05.TabIndex = 29
        Me.txtTP05.Tag = "OBRIGATORIO"
        Me.txtTP05.Text = "00,00"
        Me.txtTP05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(272, 131)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 20)
        Me.Label14.TabIndex = 251
        Me.Label14.Text = "Totalizador Parcial (05)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP04
        '
        Me.cbTP04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP04.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP04.ForeColor = System.Drawing.Color.Navy
        Me.cbTP04.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP04.Location = New System.Drawing.Point(392, 107)
        Me.cbTP04.Name = "cbTP04"
        Me.cbTP04.Size = New System.Drawing.Size(56, 20)
        Me.cbTP04.TabIndex = 25
        '
        'txtTP04
        '
        Me.txtTP04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP04.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP04.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preenchimento
        Me.txtTP04.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP04.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtTP04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP04.ForeColor = System.Drawing.Color.Navy
        Me.txtTP04.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTP04.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTP04.Location = New System.Drawing.Point(456, 107)
        Me.txtTP04.MaxLength = 5
        Me.txtTP04.Name = "txtTP04"
        Me.txtTP04.Size = New System.Drawing.Size(48, 20)
        Me.txtTP04.TabIndex = 26
        Me.txtTP04.Tag = "OBRIGATORIO"
        Me.txtTP04.Text = "00,00"
        Me.txtTP04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(272, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 20)
        Me.Label6.TabIndex = 246
        Me.Label6.Text = "Totalizador Parcial (04)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
    End Sub

End Class
