Partial Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'txtCalculoBaseTP08
        '
        Me.txtCalculoBaseTP08.Location = New System.Drawing.Point(512, 204)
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
        Me.txtCalculoBaseTP07.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCalculoBaseTP07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP07.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP07.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCalculoBaseTP07.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCalculoBaseTP07.Location = New System.Drawing.Point(512, 180)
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
        Me.txtCalculoBaseTP06.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCalculoBaseTP06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP06.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP06.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCalculoBaseTP06.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCalculoBaseTP06.Location = New System.Drawing.Point(512, 156)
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
        Me.txtCalculoBaseTP05.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCalculoBaseTP05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP05.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP05.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCalculoBaseTP05.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCalculoBaseTP05.Location = New System.Drawing.Point(512, 132)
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
        Me.txtCalculoBaseTP04.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCalculoBaseTP04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP04.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP04.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCalculoBaseTP04.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCalculoBaseTP04.Location = New System.Drawing.Point(512, 108)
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
        Me.txtCalculoBaseTP03.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCalculoBaseTP03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP03.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP03.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCalculoBaseTP03.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCalculoBaseTP03.Location = New System.Drawing.Point(512, 84)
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
        Me.txtCalculoBaseTP02.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCalculoBaseTP02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP02.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP02.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCalculoBaseTP02.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCalculoBaseTP02.Location = New System.Drawing.Point(512, 60)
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
        Me.txtCalculoBaseTP01.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCalculoBaseTP01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalculoBaseTP01.ForeColor = System.Drawing.Color.Navy
        Me.txtCalculoBaseTP01.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCalculoBaseTP01.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCalculoBaseTP01.Location = New System.Drawing.Point(512, 36)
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
        Me.lblBaseCalculTP01.Location = New System.Drawing.Point(512, 20)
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
        Me.Label1.Location = New System.Drawing.Point(792, 396)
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
        Me.txtHoraEmissaoZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, False)})
        Me.txtHoraEmissaoZ.Size = New System.Drawing.Size(80, 20)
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
        Me.txtHoraSoftwareBasico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, False)})
        Me.txtHoraSoftwareBasico.Size = New System.Drawing.Size(80, 20)
        Me.txtHoraSoftwareBasico.TabIndex = 9
        '
        'txtTotalizadorSangria
        '
        Me.txtTotalizadorSangria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalizadorSangria.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorSangria.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTotalizadorSangria.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalizadorSangria.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtTotalizadorSangria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalizadorSangria.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalizadorSangria.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTotalizadorSangria.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtTotalizadorSangria.Location = New System.Drawing.Point(872, 324)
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
        Me.Label44.Location = New System.Drawing.Point(624, 324)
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
        Me.txtDataMovimento.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDataMovimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataMovimento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataMovimento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataMovimento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDataMovimento.Location = New System.Drawing.Point(168, 36)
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
        Me.Label9.Location = New System.Drawing.Point(16, 36)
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
        Me.txtNumeroSerieECF.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNumeroSerieECF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroSerieECF.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroSerieECF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtNumeroSerieECF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNumeroSerieECF.Location = New System.Drawing.Point(128, 60)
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
        Me.Label23.Location = New System.Drawing.Point(16, 60)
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
        Me.txtNumeroECF.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNumeroECF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroECF.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroECF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumeroECF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNumeroECF.Location = New System.Drawing.Point(184, 84)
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
        Me.Label27.Location = New System.Drawing.Point(16, 84)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(136, 20)
        Me.Label27.TabIndex = 363
        Me.Label27.Text = "(Nº ECF)"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox2.Controls.Add(Me.btFiltrar)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(9, 435)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(981, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'btRestaurar
        '
        Me.btRestaurar.BackColor = System.Drawing.Color.Transparent
        Me.btRestaurar.Image = Nothing
        Me.btRestaurar.Location = New System.Drawing.Point(912, 16)
        Me.btRestaurar.Name = "btRestaurar"
        Me.btRestaurar.Size = New System.Drawing.Size(48, 22)
        Me.btRestaurar.TabIndex = 3
        Me.btRestaurar.Text = "Todos"
        Me.btRestaurar.UseVisualStyleBackColor = False
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"CRZ", "Data Movimento", "Marca ECF", "Nº Caixa", "Nº ECF", "Nº Série ECF"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(680, 17)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(160, 22)
        Me.cBoxPesquisa.TabIndex = 1
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBuscaRapida.Location = New System.Drawing.Point(16, 17)
        Me.txtBuscaRapida.MaxLength = 100
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(648, 21)
        Me.txtBuscaRapida.TabIndex = 0
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(856, 16)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(9, 490)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(981, 142)
        Me.GridControl2.TabIndex = 2
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaDataMovimento, Me.ColunaNumeroSerieECF, Me.ColunaNumeroECF, Me.ColunaMarcaECF, Me.ColunaModeloECF, Me.ColunaTipoECF, Me.ColunaCOO, Me.ColunaCRO, Me.ColunaCRZ, Me.ColunaDataHoraEmissaoZ, Me.ColunaNumeroCaixa, Me.ColunaID})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaDataMovimento, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaDataMovimento
        '
        Me.ColunaDataMovimento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDataMovimento.AppearanceCell.Options.UseForeColor = True
        Me.ColunaDataMovimento.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDataMovimento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataMovimento.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDataMovimento.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaDataMovimento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDataMovimento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataMovimento.Caption = "Data"
        Me.ColunaDataMovimento.FieldName = "Data Movimento"
        Me.ColunaDataMovimento.Name = "ColunaDataMovimento"
        Me.ColunaDataMovimento.OptionsColumn.AllowEdit = False
        Me.ColunaDataMovimento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataMovimento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataMovimento.OptionsColumn.ReadOnly = True
        Me.ColunaDataMovimento.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaDataMovimento.Visible = True
        Me.ColunaDataMovimento.VisibleIndex = 0
        Me.ColunaDataMovimento.Width = 84
        '
        'ColunaNumeroSerieECF
        '
        Me.ColunaNumeroSerieECF.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNumeroSerieECF.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNumeroSerieECF.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNumeroSerieECF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNumeroSerieECF.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNumeroSerieECF.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaNumeroSerieECF.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNumeroSerieECF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNumeroSerieECF.Caption = "Nº Série ECF"
        Me.ColunaNumeroSerieECF.FieldName = "Nº Serie ECF"
        Me.ColunaNumeroSerieECF.Name = "ColunaNumeroSerieECF"
        Me.ColunaNumeroSerieECF.OptionsColumn.AllowEdit = False
        Me.ColunaNumeroSerieECF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNumeroSerieECF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNumeroSerieECF.OptionsColumn.ReadOnly = True
        Me.ColunaNumeroSerieECF.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaNumeroSerieECF.Visible = True
        Me.ColunaNumeroSerieECF.VisibleIndex = 1
        Me.ColunaNumeroSerieECF.Width = 137
        '
        'ColunaNumeroECF
        '
        Me.ColunaNumeroECF.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNumeroECF.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNumeroECF.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNumeroECF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNumeroECF.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNumeroECF.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaNumeroECF.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNumeroECF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNumeroECF.Caption = "Nº ECF"
        Me.ColunaNumeroECF.FieldName = "Nº ECF"
        Me.ColunaNumeroECF.Name = "ColunaNumeroECF"
        Me.ColunaNumeroECF.OptionsColumn.AllowEdit = False
        Me.ColunaNumeroECF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNumeroECF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNumeroECF.OptionsColumn.ReadOnly = True
        Me.ColunaNumeroECF.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColunaNumeroECF.Visible = True
        Me.ColunaNumeroECF.VisibleIndex = 2
        Me.ColunaNumeroECF.Width = 78
        '
        'ColunaMarcaECF
        '
        Me.ColunaMarcaECF.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMarcaECF.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMarcaECF.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMarcaECF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaMarcaECF.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMarcaECF.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaMarcaECF.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaMarcaECF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaMarcaECF.Caption = "Marca ECF"
        Me.ColunaMarcaECF.FieldName = "Marca ECF"
        Me.ColunaMarcaECF.Name = "ColunaMarcaECF"
        Me.ColunaMarcaECF.OptionsColumn.AllowEdit = False
        Me.ColunaMarcaECF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaMarcaECF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaMarcaECF.OptionsColumn.ReadOnly = True
    End Sub
End Class
