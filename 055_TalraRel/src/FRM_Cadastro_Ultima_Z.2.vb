Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'cbTP03
        '
        Me.cbTP03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTP03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTP03.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTP03.ForeColor = System.Drawing.Color.Navy
        Me.cbTP03.Items.AddRange(New Object() {"", "S", "T"})
        Me.cbTP03.Location = New System.Drawing.Point(392, 83)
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
        Me.txtTP03.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtTP03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP03.ForeColor = System.Drawing.Color.Navy
        Me.txtTP03.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtTP03.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtTP03.Location = New System.Drawing.Point(456, 83)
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
        Me.Label4.Location = New System.Drawing.Point(272, 83)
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
        Me.cbTP02.Location = New System.Drawing.Point(392, 59)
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
        Me.txtTP02.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtTP02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP02.ForeColor = System.Drawing.Color.Navy
        Me.txtTP02.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtTP02.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtTP02.Location = New System.Drawing.Point(456, 59)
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
        Me.Label2.Location = New System.Drawing.Point(272, 59)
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
        Me.cbTP01.Location = New System.Drawing.Point(392, 35)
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
        Me.lblTipoTP01.Location = New System.Drawing.Point(272, 35)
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
        Me.txtCalculoBaseTP16.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP16.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP16.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP16.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP16.Location = New System.Drawing.Point(512, 395)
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
        Me.txtCalculoBaseTP15.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP15.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP15.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP15.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP15.Location = New System.Drawing.Point(512, 371)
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
        Me.txtCalculoBaseTP14.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP14.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP14.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP14.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP14.Location = New System.Drawing.Point(512, 347)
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
        Me.txtCalculoBaseTP13.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP13.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP13.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP13.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP13.Location = New System.Drawing.Point(512, 323)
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
        Me.txtCalculoBaseTP12.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP12.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP12.Location = New System.Drawing.Point(512, 299)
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
        Me.txtCalculoBaseTP11.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP11.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP11.Location = New System.Drawing.Point(512, 275)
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
        Me.txtCalculoBaseTP10.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP10.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP10.Location = New System.Drawing.Point(512, 251)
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
        Me.txtCalculoBaseTP09.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP09.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP09.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP09.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP09.Location = New System.Drawing.Point(512, 227)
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
        Me.txtCalculoBaseTP08.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP08.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP08.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP08.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP08.Location = New System.Drawing.Point(512, 203)
        Me.txtCalculoBaseTP08.MaxLength = 10
        Me.txtCalculoBaseTP08.Name = "txtCalculoBaseTP08"
        Me.txtCalculoBaseTP08.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP08.TabIndex = 39
        Me.txtCalculoBaseTP08.Tag = ""
        Me.txtCalculoBaseTP08.Text = "0,00"
        Me.txtCalculoBaseTP08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP07
        '
        Me.txtCalculoBaseTP07.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP07.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP07.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP07.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP07.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP07.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP07.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP07.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP07.Location = New System.Drawing.Point(512, 179)
        Me.txtCalculoBaseTP07.MaxLength = 10
        Me.txtCalculoBaseTP07.Name = "txtCalculoBaseTP07"
        Me.txtCalculoBaseTP07.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP07.TabIndex = 36
        Me.txtCalculoBaseTP07.Tag = ""
        Me.txtCalculoBaseTP07.Text = "0,00"
        Me.txtCalculoBaseTP07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP06
        '
        Me.txtCalculoBaseTP06.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP06.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP06.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP06.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP06.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP06.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP06.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP06.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP06.Location = New System.Drawing.Point(512, 155)
        Me.txtCalculoBaseTP06.MaxLength = 10
        Me.txtCalculoBaseTP06.Name = "txtCalculoBaseTP06"
        Me.txtCalculoBaseTP06.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP06.TabIndex = 33
        Me.txtCalculoBaseTP06.Tag = ""
        Me.txtCalculoBaseTP06.Text = "0,00"
        Me.txtCalculoBaseTP06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP05
        '
        Me.txtCalculoBaseTP05.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP05.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP05.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP05.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP05.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP05.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP05.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP05.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP05.Location = New System.Drawing.Point(512, 131)
        Me.txtCalculoBaseTP05.MaxLength = 10
        Me.txtCalculoBaseTP05.Name = "txtCalculoBaseTP05"
        Me.txtCalculoBaseTP05.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP05.TabIndex = 30
        Me.txtCalculoBaseTP05.Tag = ""
        Me.txtCalculoBaseTP05.Text = "0,00"
        Me.txtCalculoBaseTP05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP04
        '
        Me.txtCalculoBaseTP04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP04.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP04.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP04.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP04.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP04.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP04.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP04.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP04.Location = New System.Drawing.Point(512, 107)
        Me.txtCalculoBaseTP04.MaxLength = 10
        Me.txtCalculoBaseTP04.Name = "txtCalculoBaseTP04"
        Me.txtCalculoBaseTP04.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP04.TabIndex = 27
        Me.txtCalculoBaseTP04.Tag = ""
        Me.txtCalculoBaseTP04.Text = "0,00"
        Me.txtCalculoBaseTP04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP03
        '
        Me.txtCalculoBaseTP03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP03.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP03.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP03.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP03.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP03.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP03.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP03.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP03.Location = New System.Drawing.Point(512, 83)
        Me.txtCalculoBaseTP03.MaxLength = 10
        Me.txtCalculoBaseTP03.Name = "txtCalculoBaseTP03"
        Me.txtCalculoBaseTP03.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP03.TabIndex = 24
        Me.txtCalculoBaseTP03.Tag = ""
        Me.txtCalculoBaseTP03.Text = "0,00"
        Me.txtCalculoBaseTP03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP02
        '
        Me.txtCalculoBaseTP02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP02.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP02.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP02.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP02.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP02.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP02.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP02.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP02.Location = New System.Drawing.Point(512, 59)
        Me.txtCalculoBaseTP02.MaxLength = 10
        Me.txtCalculoBaseTP02.Name = "txtCalculoBaseTP02"
        Me.txtCalculoBaseTP02.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP02.TabIndex = 21
        Me.txtCalculoBaseTP02.Tag = ""
        Me.txtCalculoBaseTP02.Text = "0,00"
        Me.txtCalculoBaseTP02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCalculoBaseTP01
        '
        Me.txtCalculoBaseTP01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalculoBaseTP01.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP01.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCalculoBaseTP01.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCalculoBaseTP01.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtCalculoBaseTP01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP01.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP01.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtCalculoBaseTP01.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtCalculoBaseTP01.Location = New System.Drawing.Point(512, 35)
        Me.txtCalculoBaseTP01.MaxLength = 10
        Me.txtCalculoBaseTP01.Name = "txtCalculoBaseTP01"
        Me.txtCalculoBaseTP01.Size = New System.Drawing.Size(88, 20)
        Me.txtCalculoBaseTP01.TabIndex = 18
        Me.txtCalculoBaseTP01.Tag = ""
        Me.txtCalculoBaseTP01.Text = "0,00"
        Me.txtCalculoBaseTP01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBaseCalculTP01
        '
        Me.lblBaseCalculTP01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBaseCalculTP01.BackColor = System.Drawing.Color.Transparent
        Me.lblBaseCalculTP01.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseCalculTP01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaseCalculTP01.Location = New System.Drawing.Point(512, 19)
        Me.lblBaseCalculTP01.Name = "lblBaseCalculTP01"
        Me.lblBaseCalculTP01.Size = New System.Drawing.Size(104, 12)
        Me.lblBaseCalculTP01.TabIndex = 223
        Me.lblBaseCalculTP01.Text = "Cálculo Base (R$)"
        Me.lblBaseCalculTP01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(792, 395)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.TabIndex = 340
        Me.Label1.Text = "(Venda Bruta)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHoraEmissaoZ
        '
        Me.txtHoraEmissaoZ.EditValue = New Date(2007, 8, 18, 0, 0, 0, 0)
        Me.txtHoraEmissaoZ.EnterMoveNextControl = True
        Me.txtHoraEmissaoZ.Location = New System.Drawing.Point(168, 202)
        Me.txtHoraEmissaoZ.Name = "txtHoraEmissaoZ"
        Me.txtHoraEmissaoZ.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtHoraEmissaoZ.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtHoraEmissaoZ.Properties.Appearance.Options.UseFont = True
        Me.txtHoraEmissaoZ.Properties.Appearance.Options.UseForeColor = True
        Me.txtHoraEmissaoZ.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHoraEmissaoZ.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtHoraEmissaoZ.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtHoraEmissaoZ.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtHoraEmissaoZ.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtHoraEmissaoZ.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtHoraEmissaoZ.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtHoraEmissaoZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.txtHoraEmissaoZ.Properties.UseCtrlIncrement = False
        Me.txtHoraEmissaoZ.Size = New System.Drawing.Size(80, 19)
        Me.txtHoraEmissaoZ.TabIndex = 7
        '
        'txtHoraSoftwareBasico
        '
        Me.txtHoraSoftwareBasico.EditValue = New Date(2007, 8, 18, 0, 0, 0, 0)
        Me.txtHoraSoftwareBasico.EnterMoveNextControl = True
        Me.txtHoraSoftwareBasico.Location = New System.Drawing.Point(168, 250)
        Me.txtHoraSoftwareBasico.Name = "txtHoraSoftwareBasico"
        Me.txtHoraSoftwareBasico.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtHoraSoftwareBasico.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtHoraSoftwareBasico.Properties.Appearance.Options.UseFont = True
        Me.txtHoraSoftwareBasico.Properties.Appearance.Options.UseForeColor = True
        Me.txtHoraSoftwareBasico.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHoraSoftwareBasico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtHoraSoftwareBasico.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtHoraSoftwareBasico.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtHoraSoftwareBasico.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtHoraSoftwareBasico.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtHoraSoftwareBasico.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtHoraSoftwareBasico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.txtHoraSoftwareBasico.Properties.UseCtrlIncrement = False
        Me.txtHoraSoftwareBasico.Size = New System.Drawing.Size(80, 19)
        Me.txtHoraSoftwareBasico.TabIndex = 9
        '
        'txtTotalizadorSangria
        '
        Me.txtTotalizadorSangria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorSangria.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorSangria.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTotalizadorSangria.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorSangria.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtTotalizadorSangria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorSangria.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorSangria.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_Zero
        Me.txtTotalizadorSangria.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtTotalizadorSangria.Location = New System.Drawing.Point(872, 323)
        Me.txtTotalizadorSangria.MaxLength = 10
        Me.txtTotalizadorSangria.Name = "txtTotalizadorSangria"
        Me.txtTotalizadorSangria.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalizadorSangria.TabIndex = 76
        Me.txtTotalizadorSangria.Tag = ""
        Me.txtTotalizadorSangria.Text = "0,00"
        Me.txtTotalizadorSangria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(624, 323)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(280, 20)
        Me.Label44.TabIndex = 327
        Me.Label44.Text = "(Totalizador de Sangria)"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataMovimento
        '
        Me.txtDataMovimento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDataMovimento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataMovimento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDataMovimento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataMovimento.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtDataMovimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataMovimento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataMovimento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataMovimento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtDataMovimento.Location = New System.Drawing.Point(168, 35)
        Me.txtDataMovimento.MaxLength = 10
        Me.txtDataMovimento.Name = "txtDataMovimento"
        Me.txtDataMovimento.Size = New System.Drawing.Size(80, 20)
        Me.txtDataMovimento.TabIndex = 0
        Me.txtDataMovimento.Tag = ""
        Me.txtDataMovimento.Text = "10/10/2009"
        Me.txtDataMovimento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(16, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 20)
        Me.Label9.TabIndex = 347
        Me.Label9.Text = "(Data Movimento)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroSerieECF
        '
        Me.txtNumeroSerieECF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumeroSerieECF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroSerieECF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNumeroSerieECF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroSerieECF.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtNumeroSerieECF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroSerieECF.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroSerieECF.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNumeroSerieECF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtNumeroSerieECF.Location = New System.Drawing.Point(128, 59)
        Me.txtNumeroSerieECF.MaxLength = 20
        Me.txtNumeroSerieECF.Name = "txtNumeroSerieECF"
        Me.txtNumeroSerieECF.Size = New System.Drawing.Size(120, 20)
        Me.txtNumeroSerieECF.TabIndex = 1
        Me.txtNumeroSerieECF.Tag = ""
        Me.txtNumeroSerieECF.Text = "BE090810100010100026"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(16, 59)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(136, 20)
        Me.Label23.TabIndex = 367
        Me.Label23.Text = "(Nº Série ECF)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroECF
        '
        Me.txtNumeroECF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumeroECF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroECF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNumeroECF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroECF.Foco = Controles.TextoNumerico.TipoGotFocus.Texto_Selecionado
        Me.txtNumeroECF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroECF.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroECF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Padrao
        Me.txtNumeroECF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrao
        Me.txtNumeroECF.Location = New System.Drawing.Point(184, 83)
        Me.txtNumeroECF.MaxLength = 4
        Me.txtNumeroECF.Name = "txtNumeroECF"
        Me.txtNumeroECF.Size = New System.Drawing.Size(64, 20)
        Me.txtNumeroECF.TabIndex = 2
        Me.txtNumeroECF.Tag = ""
        Me.txtNumeroECF.Text = "1"
        Me.txtNumeroECF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(16, 83)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(136, 20)
        Me.Label27.TabIndex = 363
        Me.Label27.Text = "(Nº ECF)"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)

    End Sub

#End Region

End Class
