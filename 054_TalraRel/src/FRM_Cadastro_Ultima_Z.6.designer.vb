Partial Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'Label22
        '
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
        Me.cbTP12.Location = New System.Drawing.Point(392, 300)
        Me.cbTP12.Name = "cbTP12"
        Me.cbTP12.Size = New System.Drawing.Size(56, 20)
        Me.cbTP12.TabIndex = 49
        '
        'txtTP12
        '
        Me.txtTP12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTP12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP12.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtTP12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP12.ForeColor = System.Drawing.Color.Navy
        Me.txtTP12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtTP12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTP12.Location = New System.Drawing.Point(456, 300)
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
        Me.Label24.Location = New System.Drawing.Point(272, 300)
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
        Me.cbTP11.Location = New System.Drawing.Point(392, 276)
        Me.cbTP11.Name = "cbTP11"
        Me.cbTP11.Size = New System.Drawing.Size(56, 20)
        Me.cbTP11.TabIndex = 46
        '
        'txtTP11
        '
        Me.txtTP11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTP11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP11.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtTP11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP11.ForeColor = System.Drawing.Color.Navy
        Me.txtTP11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtTP11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTP11.Location = New System.Drawing.Point(456, 276)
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
        Me.Label26.Location = New System.Drawing.Point(272, 276)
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
        Me.cbTP10.Location = New System.Drawing.Point(392, 252)
        Me.cbTP10.Name = "cbTP10"
        Me.cbTP10.Size = New System.Drawing.Size(56, 20)
        Me.cbTP10.TabIndex = 43
        '
        'txtTP10
        '
        Me.txtTP10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTP10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP10.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtTP10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP10.ForeColor = System.Drawing.Color.Navy
        Me.txtTP10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtTP10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTP10.Location = New System.Drawing.Point(456, 252)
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
        Me.Label28.Location = New System.Drawing.Point(272, 252)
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
        Me.cbTP09.Location = New System.Drawing.Point(392, 228)
        Me.cbTP09.Name = "cbTP09"
        Me.cbTP09.Size = New System.Drawing.Size(56, 20)
        Me.cbTP09.TabIndex = 40
        '
        'txtTP09
        '
        Me.txtTP09.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP09.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP09.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTP09.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP09.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtTP09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP09.ForeColor = System.Drawing.Color.Navy
        Me.txtTP09.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtTP09.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTP09.Location = New System.Drawing.Point(456, 228)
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
        Me.Label30.Location = New System.Drawing.Point(272, 228)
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
        Me.cbTP08.Location = New System.Drawing.Point(392, 204)
        Me.cbTP08.Name = "cbTP08"
        Me.cbTP08.Size = New System.Drawing.Size(56, 20)
        Me.cbTP08.TabIndex = 37
        '
        'txtTP08
        '
        Me.txtTP08.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP08.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP08.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTP08.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP08.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtTP08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP08.ForeColor = System.Drawing.Color.Navy
        Me.txtTP08.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtTP08.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTP08.Location = New System.Drawing.Point(456, 204)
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
        Me.Label8.Location = New System.Drawing.Point(272, 204)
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
        Me.cbTP07.Location = New System.Drawing.Point(392, 180)
        Me.cbTP07.Name = "cbTP07"
        Me.cbTP07.Size = New System.Drawing.Size(56, 20)
        Me.cbTP07.TabIndex = 34
        '
        'txtTP07
        '
        Me.txtTP07.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP07.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP07.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTP07.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP07.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtTP07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP07.ForeColor = System.Drawing.Color.Navy
        Me.txtTP07.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtTP07.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTP07.Location = New System.Drawing.Point(456, 180)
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
        Me.Label10.Location = New System.Drawing.Point(272, 180)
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
        Me.cbTP06.Location = New System.Drawing.Point(392, 156)
        Me.cbTP06.Name = "cbTP06"
        Me.cbTP06.Size = New System.Drawing.Size(56, 20)
        Me.cbTP06.TabIndex = 31
        '
        'txtTP06
        '
        Me.txtTP06.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP06.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP06.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTP06.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP06.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtTP06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP06.ForeColor = System.Drawing.Color.Navy
        Me.txtTP06.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtTP06.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTP06.Location = New System.Drawing.Point(456, 156)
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
        Me.Label12.Location = New System.Drawing.Point(272, 156)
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
        Me.cbTP05.Location = New System.Drawing.Point(392, 132)
        Me.cbTP05.Name = "cbTP05"
        Me.cbTP05.Size = New System.Drawing.Size(56, 20)
        Me.cbTP05.TabIndex = 28
        '
        'txtTP05
        '
        Me.txtTP05.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP05.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP05.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTP05.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP05.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtTP05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP05.ForeColor = System.Drawing.Color.Navy
        Me.txtTP05.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtTP05.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTP05.Location = New System.Drawing.Point(456, 132)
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
        Me.Label14.Location = New System.Drawing.Point(272, 132)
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
        Me.cbTP04.Location = New System.Drawing.Point(392, 108)
        Me.cbTP04.Name = "cbTP04"
        Me.cbTP04.Size = New System.Drawing.Size(56, 20)
        Me.cbTP04.TabIndex = 25
        '
        'txtTP04
        '
        Me.txtTP04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP04.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP04.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTP04.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP04.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtTP04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP04.ForeColor = System.Drawing.Color.Navy
        Me.txtTP04.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtTP04.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTP04.Location = New System.Drawing.Point(456, 108)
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
        Me.Label6.Location = New System.Drawing.Point(272, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 20)
        Me.Label6.TabIndex = 246
        Me.Label6.Text = "Totalizador Parcial (04)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP03
        '
        Me.cbTP03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP03.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP03.ForeColor = System.Drawing.Color.Navy
        Me.cbTP03.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP03.Location = New System.Drawing.Point(392, 84)
        Me.cbTP03.Name = "cbTP03"
        Me.cbTP03.Size = New System.Drawing.Size(56, 20)
        Me.cbTP03.TabIndex = 22
        '
        'txtTP03
        '
        Me.txtTP03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP03.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP03.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTP03.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP03.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtTP03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP03.ForeColor = System.Drawing.Color.Navy
        Me.txtTP03.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtTP03.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTP03.Location = New System.Drawing.Point(456, 84)
        Me.txtTP03.MaxLength = 5
        Me.txtTP03.Name = "txtTP03"
        Me.txtTP03.Size = New System.Drawing.Size(48, 20)
        Me.txtTP03.TabIndex = 23
        Me.txtTP03.Tag = "OBRIGATORIO"
        Me.txtTP03.Text = "00,00"
        Me.txtTP03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(272, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 20)
        Me.Label4.TabIndex = 241
        Me.Label4.Text = "Totalizador Parcial (03)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP02
        '
        Me.cbTP02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP02.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP02.ForeColor = System.Drawing.Color.Navy
        Me.cbTP02.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP02.Location = New System.Drawing.Point(392, 60)
        Me.cbTP02.Name = "cbTP02"
        Me.cbTP02.Size = New System.Drawing.Size(56, 20)
        Me.cbTP02.TabIndex = 19
        '
        'txtTP02
        '
        Me.txtTP02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP02.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP02.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTP02.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTP02.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtTP02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP02.ForeColor = System.Drawing.Color.Navy
        Me.txtTP02.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtTP02.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtTP02.Location = New System.Drawing.Point(456, 60)
        Me.txtTP02.MaxLength = 5
        Me.txtTP02.Name = "txtTP02"
        Me.txtTP02.Size = New System.Drawing.Size(48, 20)
        Me.txtTP02.TabIndex = 20
        Me.txtTP02.Tag = "OBRIGATORIO"
        Me.txtTP02.Text = "00,00"
        Me.txtTP02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(272, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 20)
        Me.Label2.TabIndex = 236
        Me.Label2.Text = "Totalizador Parcial (02)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTP01
        '
        Me.cbTP01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP01.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP01.ForeColor = System.Drawing.Color.Navy
        Me.cbTP01.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP01.Location = New System.Drawing.Point(392, 36)
        Me.cbTP01.Name = "cbTP01"
        Me.cbTP01.Size = New System.Drawing.Size(56, 20)
        Me.cbTP01.TabIndex = 16
        '
        'lblTipoTP01
        '
        Me.lblTipoTP01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTipoTP01.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoTP01.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoTP01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipoTP01.Location = New System.Drawing.Point(272, 36)
        Me.lblTipoTP01.Name = "lblTipoTP01"
        Me.lblTipoTP01.Size = New System.Drawing.Size(128, 20)
        Me.lblTipoTP01.TabIndex = 231
        Me.lblTipoTP01.Text = "Totalizador Parcial (01)"
        Me.lblTipoTP01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCalculoBaseTP16
        '
        Me.txtCalculoBaseTP16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP16.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP16.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP16.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP16.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtCalculoBaseTP16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP16.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP16.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCalculoBaseTP16.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCalculoBaseTP16.Location = New System.Drawing.Point(512, 396)
        Me.txtCalculoBaseTP16.MaxLength = 10
        Me.txtCalculoBaseTP16.Name = "txtCalculoBaseTP16"
        Me.txtCalculoBaseTP16.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP16.TabIndex = 63
        Me.txtCalculoBaseTP16.Tag = ""
        Me.txtCalculoBaseTP16.Text = "0,00"
        Me.txtCalculoBaseTP16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP15
        '
        Me.txtCalculoBaseTP15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP15.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP15.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP15.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP15.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtCalculoBaseTP15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP15.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP15.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCalculoBaseTP15.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCalculoBaseTP15.Location = New System.Drawing.Point(512, 372)
        Me.txtCalculoBaseTP15.MaxLength = 10
        Me.txtCalculoBaseTP15.Name = "txtCalculoBaseTP15"
        Me.txtCalculoBaseTP15.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP15.TabIndex = 60
        Me.txtCalculoBaseTP15.Tag = ""
        Me.txtCalculoBaseTP15.Text = "0,00"
        Me.txtCalculoBaseTP15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP14
        '
        Me.txtCalculoBaseTP14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP14.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP14.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP14.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP14.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtCalculoBaseTP14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP14.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP14.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCalculoBaseTP14.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCalculoBaseTP14.Location = New System.Drawing.Point(512, 348)
        Me.txtCalculoBaseTP14.MaxLength = 10
        Me.txtCalculoBaseTP14.Name = "txtCalculoBaseTP14"
        Me.txtCalculoBaseTP14.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP14.TabIndex = 57
        Me.txtCalculoBaseTP14.Tag = ""
        Me.txtCalculoBaseTP14.Text = "0,00"
        Me.txtCalculoBaseTP14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP13
        '
        Me.txtCalculoBaseTP13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP13.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP13.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP13.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP13.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtCalculoBaseTP13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP13.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP13.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCalculoBaseTP13.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCalculoBaseTP13.Location = New System.Drawing.Point(512, 324)
        Me.txtCalculoBaseTP13.MaxLength = 10
        Me.txtCalculoBaseTP13.Name = "txtCalculoBaseTP13"
        Me.txtCalculoBaseTP13.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP13.TabIndex = 54
        Me.txtCalculoBaseTP13.Tag = ""
        Me.txtCalculoBaseTP13.Text = "0,00"
        Me.txtCalculoBaseTP13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP12
        '
        Me.txtCalculoBaseTP12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP12.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtCalculoBaseTP12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP12.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCalculoBaseTP12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCalculoBaseTP12.Location = New System.Drawing.Point(512, 300)
        Me.txtCalculoBaseTP12.MaxLength = 10
        Me.txtCalculoBaseTP12.Name = "txtCalculoBaseTP12"
        Me.txtCalculoBaseTP12.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP12.TabIndex = 51
        Me.txtCalculoBaseTP12.Tag = ""
        Me.txtCalculoBaseTP12.Text = "0,00"
        Me.txtCalculoBaseTP12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP11
        '
        Me.txtCalculoBaseTP11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP11.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtCalculoBaseTP11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP11.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCalculoBaseTP11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCalculoBaseTP11.Location = New System.Drawing.Point(512, 276)
        Me.txtCalculoBaseTP11.MaxLength = 10
        Me.txtCalculoBaseTP11.Name = "txtCalculoBaseTP11"
        Me.txtCalculoBaseTP11.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP11.TabIndex = 48
        Me.txtCalculoBaseTP11.Tag = ""
        Me.txtCalculoBaseTP11.Text = "0,00"
        Me.txtCalculoBaseTP11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP10
        '
        Me.txtCalculoBaseTP10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP10.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtCalculoBaseTP10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP10.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCalculoBaseTP10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCalculoBaseTP10.Location = New System.Drawing.Point(512, 252)
        Me.txtCalculoBaseTP10.MaxLength = 10
        Me.txtCalculoBaseTP10.Name = "txtCalculoBaseTP10"
        Me.txtCalculoBaseTP10.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP10.TabIndex = 45
        Me.txtCalculoBaseTP10.Tag = ""
        Me.txtCalculoBaseTP10.Text = "0,00"
        Me.txtCalculoBaseTP10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP09
        '
        Me.txtCalculoBaseTP09.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP09.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP09.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP09.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP09.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtCalculoBaseTP09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP09.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP09.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCalculoBaseTP09.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtCalculoBaseTP09.Location = New System.Drawing.Point(512, 228)
        Me.txtCalculoBaseTP09.MaxLength = 10
        Me.txtCalculoBaseTP09.Name = "txtCalculoBaseTP09"
        Me.txtCalculoBaseTP09.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP09.TabIndex = 42
        Me.txtCalculoBaseTP09.Tag = ""
        Me.txtCalculoBaseTP09.Text = "0,00"
        Me.txtCalculoBaseTP09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP08
        '
        Me.txtCalculoBaseTP08.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP08.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP08.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP08.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP08.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtCalculoBaseTP08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP08.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP08.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCalculoBaseTP08.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
    End Sub

End Class
