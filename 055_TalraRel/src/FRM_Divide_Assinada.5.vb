Imports MisterChefNet.FuncoesPOS
Imports MisterChefNet.FuncoesConfigECF
Imports ClassesMisterChefNet.MisterCHEFVenda
Imports ClassesMisterChefNet.MisterCHEFSistema
Imports System.Drawing.Printing
Imports ClassesMisterChefNet.FuncoesMisterChef
Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
    Me.txtSaldo8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtSaldo8.Visible = False
    Me.txtSaldo7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo7.BackColor = System.Drawing.Color.White
    Me.txtSaldo7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtSaldo7.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo7.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtSaldo7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSaldo7.ForeColor = System.Drawing.Color.Navy
    Me.txtSaldo7.Formatacao = Controles.TextoNumerico.TipoFormatacao.M
    Me.txtSaldo7.Location = New System.Drawing.Point(496, 274)
    Me.txtSaldo7.MaxLength = 50
    Me.txtSaldo7.Name = "txtSaldo7"
    Me.txtSaldo7.ReadOnly = True
    Me.txtSaldo7.Size = New System.Drawing.Size(72, 20)
    Me.txtSaldo7.TabIndex = 40
    Me.txtSaldo7.TabStop = False
    Me.txtSaldo7.Text = "0,00"
    Me.txtSaldo7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtSaldo7.Visible = False
    Me.txtSaldo6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo6.BackColor = System.Drawing.Color.White
    Me.txtSaldo6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtSaldo6.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo6.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtSaldo6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSaldo6.ForeColor = System.Drawing.Color.Navy
    Me.txtSaldo6.Formatacao = Controles.TextoNumerico.TipoFormatacao.M
    Me.txtSaldo6.Location = New System.Drawing.Point(496, 242)
    Me.txtSaldo6.MaxLength = 50
    Me.txtSaldo6.Name = "txtSaldo6"
    Me.txtSaldo6.ReadOnly = True
    Me.txtSaldo6.Size = New System.Drawing.Size(72, 20)
    Me.txtSaldo6.TabIndex = 34
    Me.txtSaldo6.TabStop = False
    Me.txtSaldo6.Text = "0,00"
    Me.txtSaldo6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtSaldo6.Visible = False
    Me.txtSaldo5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo5.BackColor = System.Drawing.Color.White
    Me.txtSaldo5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtSaldo5.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo5.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtSaldo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSaldo5.ForeColor = System.Drawing.Color.Navy
    Me.txtSaldo5.Formatacao = Controles.TextoNumerico.TipoFormatacao.M
    Me.txtSaldo5.Location = New System.Drawing.Point(496, 210)
    Me.txtSaldo5.MaxLength = 50
    Me.txtSaldo5.Name = "txtSaldo5"
    Me.txtSaldo5.ReadOnly = True
    Me.txtSaldo5.Size = New System.Drawing.Size(72, 20)
    Me.txtSaldo5.TabIndex = 28
    Me.txtSaldo5.TabStop = False
    Me.txtSaldo5.Text = "0,00"
    Me.txtSaldo5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtSaldo5.Visible = False
    Me.txtSaldo4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo4.BackColor = System.Drawing.Color.White
    Me.txtSaldo4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtSaldo4.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo4.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtSaldo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSaldo4.ForeColor = System.Drawing.Color.Navy
    Me.txtSaldo4.Formatacao = Controles.TextoNumerico.TipoFormatacao.M
    Me.txtSaldo4.Location = New System.Drawing.Point(496, 178)
    Me.txtSaldo4.MaxLength = 50
    Me.txtSaldo4.Name = "txtSaldo4"
    Me.txtSaldo4.ReadOnly = True
    Me.txtSaldo4.Size = New System.Drawing.Size(72, 20)
    Me.txtSaldo4.TabIndex = 22
    Me.txtSaldo4.TabStop = False
    Me.txtSaldo4.Text = "0,00"
    Me.txtSaldo4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtSaldo4.Visible = False
    Me.txtSaldo3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo3.BackColor = System.Drawing.Color.White
    Me.txtSaldo3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtSaldo3.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo3.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtSaldo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSaldo3.ForeColor = System.Drawing.Color.Navy
    Me.txtSaldo3.Formatacao = Controles.TextoNumerico.TipoFormatacao.M
    Me.txtSaldo3.Location = New System.Drawing.Point(496, 146)
    Me.txtSaldo3.MaxLength = 50
    Me.txtSaldo3.Name = "txtSaldo3"
    Me.txtSaldo3.ReadOnly = True
    Me.txtSaldo3.Size = New System.Drawing.Size(72, 20)
    Me.txtSaldo3.TabIndex = 16
    Me.txtSaldo3.TabStop = False
    Me.txtSaldo3.Text = "0,00"
    Me.txtSaldo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtSaldo3.Visible = False
    Me.txtSaldo2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo2.BackColor = System.Drawing.Color.White
    Me.txtSaldo2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtSaldo2.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo2.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtSaldo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSaldo2.ForeColor = System.Drawing.Color.Navy
    Me.txtSaldo2.Formatacao = Controles.TextoNumerico.TipoFormatacao.M
    Me.txtSaldo2.Location = New System.Drawing.Point(496, 114)
    Me.txtSaldo2.MaxLength = 50
    Me.txtSaldo2.Name = "txtSaldo2"
    Me.txtSaldo2.ReadOnly = True
    Me.txtSaldo2.Size = New System.Drawing.Size(72, 20)
    Me.txtSaldo2.TabIndex = 10
    Me.txtSaldo2.TabStop = False
    Me.txtSaldo2.Text = "0,00"
    Me.txtSaldo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtSaldo2.Visible = False
    Me.txtSaldo1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo1.BackColor = System.Drawing.Color.White
    Me.txtSaldo1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtSaldo1.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtSaldo1.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtSaldo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSaldo1.ForeColor = System.Drawing.Color.Navy
    Me.txtSaldo1.Formatacao = Controles.TextoNumerico.TipoFormatacao.M
    Me.txtSaldo1.Location = New System.Drawing.Point(496, 82)
    Me.txtSaldo1.MaxLength = 50
    Me.txtSaldo1.Name = "txtSaldo1"
    Me.txtSaldo1.ReadOnly = True
    Me.txtSaldo1.Size = New System.Drawing.Size(72, 20)
    Me.txtSaldo1.TabIndex = 4
    Me.txtSaldo1.TabStop = False
    Me.txtSaldo1.Text = "0,00"
    Me.txtSaldo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.lblBuscarPor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lblBuscarPor.ForeColor = System.Drawing.Color.Navy
    Me.lblBuscarPor.Location = New System.Drawing.Point(16, 12)
    Me.lblBuscarPor.Name = "lblBuscarPor"
    Me.lblBuscarPor.Size = New System.Drawing.Size(80, 22)
    Me.lblBuscarPor.TabIndex = 107
    Me.lblBuscarPor.Text = "Buscar Por :"
    Me.lblBuscarPor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.cbPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbPesquisa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.cbPesquisa.ForeColor = System.Drawing.Color.Navy
    Me.cbPesquisa.Items.AddRange(New Object() {"Código", "Código Externo", "Telefone"})
    Me.cbPesquisa.Location = New System.Drawing.Point(88, 12)
    Me.cbPesquisa.Name = "cbPesquisa"
    Me.cbPesquisa.Size = New System.Drawing.Size(120, 22)
    Me.cbPesquisa.TabIndex = 0
    Me.Panel1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel1.Controls.Add(Me.cbLoja)
    Me.Panel1.Controls.Add(Me.cbPesquisa)
    Me.Panel1.Controls.Add(Me.lblLoja)
    Me.Panel1.Controls.Add(Me.txtLimite6)
    Me.Panel1.Controls.Add(Me.txtTotalDigitado)
    Me.Panel1.Controls.Add(Me.lblTotalDigitado)
    Me.Panel1.Controls.Add(Me.lblValorAssinada)
    Me.Panel1.Controls.Add(Me.txtValorAssinada)
    Me.Panel1.Controls.Add(Me.txtBusca12)
    Me.Panel1.Controls.Add(Me.txtBusca11)
    Me.Panel1.Controls.Add(Me.txtBusca10)
    Me.Panel1.Controls.Add(Me.txtBusca9)
    Me.Panel1.Controls.Add(Me.txtBusca8)
    Me.Panel1.Controls.Add(Me.txtBusca7)
    Me.Panel1.Controls.Add(Me.txtBusca6)
    Me.Panel1.Controls.Add(Me.txtBusca5)
    Me.Panel1.Controls.Add(Me.txtBusca4)
    Me.Panel1.Controls.Add(Me.txtBusca3)
    Me.Panel1.Controls.Add(Me.txtBusca2)
    Me.Panel1.Controls.Add(Me.txtBusca1)
    Me.Panel1.Controls.Add(Me.lblValor)
    Me.Panel1.Controls.Add(Me.lblPermitido)
    Me.Panel1.Controls.Add(Me.lblLimite)
    Me.Panel1.Controls.Add(Me.lblSaldo)
    Me.Panel1.Controls.Add(Me.lblCliente)
    Me.Panel1.Controls.Add(Me.lblBusca)
    Me.Panel1.Controls.Add(Me.txtLimite5)
    Me.Panel1.Controls.Add(Me.txtLimite4)
    Me.Panel1.Controls.Add(Me.txtLimite3)
    Me.Panel1.Controls.Add(Me.txtLimite2)
    Me.Panel1.Controls.Add(Me.txtNome12)
    Me.Panel1.Controls.Add(Me.txtNome11)
    Me.Panel1.Controls.Add(Me.txtNome10)
    Me.Panel1.Controls.Add(Me.txtValor1)
    Me.Panel1.Controls.Add(Me.txtValor9)
    Me.Panel1.Controls.Add(Me.txtLimite1)
    Me.Panel1.Controls.Add(Me.txtNome9)
    Me.Panel1.Controls.Add(Me.txtValor12)
    Me.Panel1.Controls.Add(Me.txtValor11)
    Me.Panel1.Controls.Add(Me.txtNome8)
    Me.Panel1.Controls.Add(Me.txtNome7)
    Me.Panel1.Controls.Add(Me.txtValor10)
    Me.Panel1.Controls.Add(Me.txtValor5)
    Me.Panel1.Controls.Add(Me.txtNome6)
    Me.Panel1.Controls.Add(Me.txtValor4)
    Me.Panel1.Controls.Add(Me.txtNome5)
    Me.Panel1.Controls.Add(Me.txtNome4)
    Me.Panel1.Controls.Add(Me.txtValor8)
    Me.Panel1.Controls.Add(Me.txtValor7)
    Me.Panel1.Controls.Add(Me.txtNome3)
    Me.Panel1.Controls.Add(Me.txtValor6)
    Me.Panel1.Controls.Add(Me.txtNome2)
    Me.Panel1.Controls.Add(Me.txtNome1)
    Me.Panel1.Controls.Add(Me.txtPermitido12)
    Me.Panel1.Controls.Add(Me.txtPermitido11)
    Me.Panel1.Controls.Add(Me.txtLimite7)
    Me.Panel1.Controls.Add(Me.txtPermitido10)
    Me.Panel1.Controls.Add(Me.txtPermitido9)
    Me.Panel1.Controls.Add(Me.txtPermitido8)
    Me.Panel1.Controls.Add(Me.txtPermitido7)
    Me.Panel1.Controls.Add(Me.txtPermitido6)
    Me.Panel1.Controls.Add(Me.txtPermitido5)
    Me.Panel1.Controls.Add(Me.txtPermitido4)
    Me.Panel1.Controls.Add(Me.txtPermitido3)
    Me.Panel1.Controls.Add(Me.txtPermitido2)
    Me.Panel1.Controls.Add(Me.txtPermitido1)
    Me.Panel1.Controls.Add(Me.txtLimite12)
    Me.Panel1.Controls.Add(Me.txtLimite11)
    Me.Panel1.Controls.Add(Me.txtLimite8)
    Me.Panel1.Controls.Add(Me.txtLimite10)
    Me.Panel1.Controls.Add(Me.txtValor3)
    Me.Panel1.Controls.Add(Me.txtValor2)
    Me.Panel1.Controls.Add(Me.txtLimite9)
    Me.Panel1.Controls.Add(Me.txtSaldo12)
    Me.Panel1.Controls.Add(Me.txtSaldo11)
    Me.Panel1.Controls.Add(Me.txtSaldo10)
    Me.Panel1.Controls.Add(Me.txtSaldo9)
    Me.Panel1.Controls.Add(Me.txtSaldo8)
    Me.Panel1.Controls.Add(Me.txtSaldo7)
    Me.Panel1.Controls.Add(Me.txtSaldo6)
    Me.Panel1.Controls.Add(Me.txtSaldo5)
    Me.Panel1.Controls.Add(Me.txtSaldo4)
    Me.Panel1.Controls.Add(Me.txtSaldo3)
    Me.Panel1.Controls.Add(Me.txtSaldo2)
    Me.Panel1.Controls.Add(Me.txtSaldo1)
    Me.Panel1.Controls.Add(Me.PowerButton12Parcela)
    Me.Panel1.Controls.Add(Me.PowerButton11Parcela)
    Me.Panel1.Controls.Add(Me.PowerButton10Parcela)
    Me.Panel1.Controls.Add(Me.PowerButton9Parcela)
    Me.Panel1.Controls.Add(Me.PowerButton8Parcela)
    Me.Panel1.Controls.Add(Me.PowerButton7Parcela)
    Me.Panel1.Controls.Add(Me.PowerButton6Parcela)
    Me.Panel1.Controls.Add(Me.PowerButton5Parcela)
    Me.Panel1.Controls.Add(Me.PowerButton4Parcela)
    Me.Panel1.Controls.Add(Me.PowerButton3Parcela)
    Me.Panel1.Controls.Add(Me.PowerButton1Parcela)
    Me.Panel1.Controls.Add(Me.PowerButton2Parcela)
    Me.Panel1.Controls.Add(Me.StiGroupLineFormaPgto)
    Me.Panel1.Controls.Add(Me.lblBuscarPor)
    Me.Panel1.Location = New System.Drawing.Point(8, 40)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(746, 464)
    Me.Panel1.TabIndex = 0
    Me.txtTotalDigitado.Active = False
    Me.txtTotalDigitado.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Appearance_Gradient
    Me.txtTotalDigitado.BackColor = System.Drawing.SystemColors.Control
    Me.txtTotalDigitado.Bevel = 0
    Me.txtTotalDigitado.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtTotalDigitado.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Border_Raised
    Me.txtTotalDigitado.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ClickSound_None
    Me.txtTotalDigitado.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtTotalDigitado.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.txtTotalDigitado.DisabledGradient = True
    Me.txtTotalDigitado.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.txtTotalDigitado.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.txtTotalDigitado.DownGradient = True
    Me.txtTotalDigitado.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
    Me.txtTotalDigitado.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
    Me.txtTotalDigitado.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Constant
    Me.txtTotalDigitado.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat_XP_Color
    Me.txtTotalDigitado.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
    Me.txtTotalDigitado.ForeColor = System.Drawing.Color.WhiteSmoke
    Me.txtTotalDigitado.Gradient = True
    Me.txtTotalDigitado.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtTotalDigitado.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(96, Byte), Integer))
    Me.txtTotalDigitado.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.txtTotalDigitado.Location = New System.Drawing.Point(648, 12)
    Me.txtTotalDigitado.Menu = True
    Me.txtTotalDigitado.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.MenuButton_ToolStrip
    Me.txtTotalDigitado.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
    Me.txtTotalDigitado.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.txtTotalDigitado.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Border_Raised
    Me.txtTotalDigitado.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.txtTotalDigitado.MouseInGradient = True
    Me.txtTotalDigitado.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
    Me.txtTotalDigitado.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
    Me.txtTotalDigitado.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ClickSound_None
    Me.txtTotalDigitado.Name = "txtTotalDigitado"
    Me.txtTotalDigitado.ShowDefaultBorder = False
    Me.txtTotalDigitado.ShowMenuButtonTriangle = False
    Me.txtTotalDigitado.Size = New System.Drawing.Size(88, 22)
    Me.txtTotalDigitado.TabIndex = 363
    Me.txtTotalDigitado.TabStop = False
    Me.txtTotalDigitado.Text = "55,30"
    Me.txtTotalDigitado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.txtTotalDigitado.TextMargins = "0;0;0;0"
    Me.txtTotalDigitado.TextWrap = True
    Me.txtTotalDigitado.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.XP_Default
    Me.lblTotalDigitado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lblTotalDigitado.ForeColor = System.Drawing.Color.Navy
    Me.lblTotalDigitado.Location = New System.Drawing.Point(560, 12)
    Me.lblTotalDigitado.Name = "lblTotalDigitado"
    Me.lblTotalDigitado.Size = New System.Drawing.Size(112, 22)
    Me.lblTotalDigitado.TabIndex = 365
    Me.lblTotalDigitado.Text = "Total Digitado"
    Me.lblTotalDigitado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lblValorAssinada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lblValorAssinada.ForeColor = System.Drawing.Color.Navy
    Me.lblValorAssinada.Location = New System.Drawing.Point(368, 12)
    Me.lblValorAssinada.Name = "lblValorAssinada"
    Me.lblValorAssinada.Size = New System.Drawing.Size(88, 22)
    Me.lblValorAssinada.TabIndex = 364
    Me.lblValorAssinada.Text = "Valor Assinada"
    Me.lblValorAssinada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.txtValorAssinada.Active = False
    Me.txtValorAssinada.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Appearance_Gradient
    Me.txtValorAssinada.BackColor = System.Drawing.SystemColors.Control
    Me.txtValorAssinada.Bevel = 0
    Me.txtValorAssinada.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtValorAssinada.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Border_Raised
    Me.txtValorAssinada.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ClickSound_None
    Me.txtValorAssinada.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtValorAssinada.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.txtValorAssinada.DisabledGradient = True
    Me.txtValorAssinada.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.txtValorAssinada.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.txtValorAssinada.DownGradient = True
    Me.txtValorAssinada.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
    Me.txtValorAssinada.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
    Me.txtValorAssinada.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Constant
    Me.txtValorAssinada.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat_XP_Color
    Me.txtValorAssinada.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtValorAssinada.ForeColor = System.Drawing.Color.WhiteSmoke
    Me.txtValorAssinada.Gradient = True
    Me.txtValorAssinada.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtValorAssinada.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtValorAssinada.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.txtValorAssinada.Location = New System.Drawing.Point(464, 12)
    Me.txtValorAssinada.Menu = True
    Me.txtValorAssinada.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.MenuButton_ToolStrip
    Me.txtValorAssinada.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
    Me.txtValorAssinada.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.txtValorAssinada.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Border_Raised
    Me.txtValorAssinada.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.txtValorAssinada.MouseInGradient = True
    Me.txtValorAssinada.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
    Me.txtValorAssinada.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
    Me.txtValorAssinada.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ClickSound_None
    Me.txtValorAssinada.Name = "txtValorAssinada"
    Me.txtValorAssinada.ShowDefaultBorder = False
    Me.txtValorAssinada.ShowMenuButtonTriangle = False
    Me.txtValorAssinada.Size = New System.Drawing.Size(80, 22)
    Me.txtValorAssinada.TabIndex = 362
    Me.txtValorAssinada.TabStop = False
    Me.txtValorAssinada.Text = "55,30"
    Me.txtValorAssinada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.txtValorAssinada.TextMargins = "0;0;0;0"
    Me.txtValorAssinada.TextWrap = True
    Me.txtValorAssinada.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.XP_Default
    Me.txtBusca12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtBusca12.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca12.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtBusca12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBusca12.ForeColor = System.Drawing.Color.Navy
    Me.txtBusca12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
    Me.txtBusca12.Location = New System.Drawing.Point(40, 434)
    Me.txtBusca12.MaxLength = 50
    Me.txtBusca12.Name = "txtBusca12"
    Me.txtBusca12.Size = New System.Drawing.Size(80, 20)
    Me.txtBusca12.TabIndex = 67
    Me.txtBusca12.Text = "99990000"
    Me.txtBusca12.Visible = False
    Me.txtBusca11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtBusca11.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca11.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtBusca11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBusca11.ForeColor = System.Drawing.Color.Navy
    Me.txtBusca11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
    Me.txtBusca11.Location = New System.Drawing.Point(40, 402)
    Me.txtBusca11.MaxLength = 50
    Me.txtBusca11.Name = "txtBusca11"
    Me.txtBusca11.Size = New System.Drawing.Size(80, 20)
    Me.txtBusca11.TabIndex = 61
    Me.txtBusca11.Text = "99990000"
    Me.txtBusca11.Visible = False
    Me.txtBusca10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtBusca10.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca10.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtBusca10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBusca10.ForeColor = System.Drawing.Color.Navy
    Me.txtBusca10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
    Me.txtBusca10.Location = New System.Drawing.Point(40, 370)
    Me.txtBusca10.MaxLength = 50
    Me.txtBusca10.Name = "txtBusca10"
    Me.txtBusca10.Size = New System.Drawing.Size(80, 20)
    Me.txtBusca10.TabIndex = 55
    Me.txtBusca10.Text = "99990000"
    Me.txtBusca10.Visible = False
    Me.txtBusca9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtBusca9.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca9.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtBusca9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBusca9.ForeColor = System.Drawing.Color.Navy
    Me.txtBusca9.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
    Me.txtBusca9.Location = New System.Drawing.Point(40, 338)
    Me.txtBusca9.MaxLength = 50
    Me.txtBusca9.Name = "txtBusca9"
    Me.txtBusca9.Size = New System.Drawing.Size(80, 20)
    Me.txtBusca9.TabIndex = 49
    Me.txtBusca9.Text = "99990000"
    Me.txtBusca9.Visible = False
    Me.txtBusca8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtBusca8.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca8.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtBusca8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBusca8.ForeColor = System.Drawing.Color.Navy
    Me.txtBusca8.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
    Me.txtBusca8.Location = New System.Drawing.Point(40, 306)
    Me.txtBusca8.MaxLength = 50
    Me.txtBusca8.Name = "txtBusca8"
    Me.txtBusca8.Size = New System.Drawing.Size(80, 20)
    Me.txtBusca8.TabIndex = 43
    Me.txtBusca8.Text = "99990000"
    Me.txtBusca8.Visible = False
    Me.txtBusca7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtBusca7.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca7.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtBusca7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBusca7.ForeColor = System.Drawing.Color.Navy
    Me.txtBusca7.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
    Me.txtBusca7.Location = New System.Drawing.Point(40, 274)
    Me.txtBusca7.MaxLength = 50
    Me.txtBusca7.Name = "txtBusca7"
    Me.txtBusca7.Size = New System.Drawing.Size(80, 20)
    Me.txtBusca7.TabIndex = 37
    Me.txtBusca7.Text = "99990000"
    Me.txtBusca7.Visible = False
    Me.txtBusca6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtBusca6.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca6.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtBusca6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBusca6.ForeColor = System.Drawing.Color.Navy
    Me.txtBusca6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
    Me.txtBusca6.Location = New System.Drawing.Point(40, 242)
    Me.txtBusca6.MaxLength = 50
    Me.txtBusca6.Name = "txtBusca6"
    Me.txtBusca6.Size = New System.Drawing.Size(80, 20)
    Me.txtBusca6.TabIndex = 31
    Me.txtBusca6.Text = "99990000"
    Me.txtBusca6.Visible = False
    Me.txtBusca5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtBusca5.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca5.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtBusca5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBusca5.ForeColor = System.Drawing.Color.Navy
    Me.txtBusca5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
    Me.txtBusca5.Location = New System.Drawing.Point(40, 210)
    Me.txtBusca5.MaxLength = 50
    Me.txtBusca5.Name = "txtBusca5"
    Me.txtBusca5.Size = New System.Drawing.Size(80, 20)
    Me.txtBusca5.TabIndex = 25
    Me.txtBusca5.Text = "99990000"
    Me.txtBusca5.Visible = False
    Me.txtBusca4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtBusca4.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca4.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtBusca4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBusca4.ForeColor = System.Drawing.Color.Navy
    Me.txtBusca4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
    Me.txtBusca4.Location = New System.Drawing.Point(40, 178)
    Me.txtBusca4.MaxLength = 50
    Me.txtBusca4.Name = "txtBusca4"
    Me.txtBusca4.Size = New System.Drawing.Size(80, 20)
    Me.txtBusca4.TabIndex = 19
    Me.txtBusca4.Text = "99990000"
    Me.txtBusca4.Visible = False
    Me.txtBusca3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtBusca3.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca3.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtBusca3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBusca3.ForeColor = System.Drawing.Color.Navy
    Me.txtBusca3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
    Me.txtBusca3.Location = New System.Drawing.Point(40, 146)
    Me.txtBusca3.MaxLength = 50
    Me.txtBusca3.Name = "txtBusca3"
    Me.txtBusca3.Size = New System.Drawing.Size(80, 20)
    Me.txtBusca3.TabIndex = 13
    Me.txtBusca3.Text = "99990000"
    Me.txtBusca3.Visible = False
    Me.txtBusca2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtBusca2.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca2.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtBusca2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBusca2.ForeColor = System.Drawing.Color.Navy
    Me.txtBusca2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
    Me.txtBusca2.Location = New System.Drawing.Point(40, 114)
    Me.txtBusca2.MaxLength = 50
    Me.txtBusca2.Name = "txtBusca2"
    Me.txtBusca2.Size = New System.Drawing.Size(80, 20)
    Me.txtBusca2.TabIndex = 7
    Me.txtBusca2.Text = "99990000"
    Me.txtBusca2.Visible = False
    Me.txtBusca1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
    Me.txtBusca1.EnterTab = Controles.TextoNumerico.SimNao.Nao
    Me.txtBusca1.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
    Me.txtBusca1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBusca1.ForeColor = System.Drawing.Color.Navy
    Me.txtBusca1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
    Me.txtBusca1.Location = New System.Drawing.Point(40, 82)
    Me.txtBusca1.MaxLength = 50
    Me.txtBusca1.Name = "txtBusca1"
    Me.txtBusca1.Size = New System.Drawing.Size(80, 20)
    Me.txtBusca1.TabIndex = 1
    Me.txtBusca1.Text = "99990000"
    Me.chkBloqueado1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.chkBloqueado1.ForeColor = System.Drawing.Color.Navy
    Me.chkBloqueado1.Location = New System.Drawing.Point(208, 8)
    Me.chkBloqueado1.Name = "chkBloqueado1"
    Me.chkBloqueado1.Size = New System.Drawing.Size(160, 22)
    Me.chkBloqueado1.TabIndex = 296
    Me.chkBloqueado1.TabStop = False
    Me.chkBloqueado1.Text = "Nao aceitar Pendura 1"
    Me.chkBloqueado1.Visible = False
    Me.txtTelefone1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtTelefone1.ForeColor = System.Drawing.Color.Navy
    Me.txtTelefone1.Location = New System.Drawing.Point(16, 8)
    Me.txtTelefone1.Name = "txtTelefone1"
    Me.txtTelefone1.Size = New System.Drawing.Size(72, 22)
    Me.txtTelefone1.TabIndex = 298
    Me.txtTelefone1.Text = "Telefone 1"
    Me.txtTelefone1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.txtTelefone1.Visible = False
    Me.txtCodigo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtCodigo1.ForeColor = System.Drawing.Color.Navy
    Me.txtCodigo1.Location = New System.Drawing.Point(112, 8)
    Me.txtCodigo1.Name = "txtCodigo1"
    Me.txtCodigo1.Size = New System.Drawing.Size(80, 22)
    Me.txtCodigo1.TabIndex = 297
    Me.txtCodigo1.Text = "Codigo 1"
    Me.txtCodigo1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.txtCodigo1.Visible = False
    Me.PanelInfos.BackColor = System.Drawing.Color.WhiteSmoke
    Me.PanelInfos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.PanelInfos.Controls.Add(Me.txtLoja12)
    Me.PanelInfos.Controls.Add(Me.txtLoja11)
    Me.PanelInfos.Controls.Add(Me.txtLoja10)
    Me.PanelInfos.Controls.Add(Me.txtLoja9)
    Me.PanelInfos.Controls.Add(Me.txtLoja8)
    Me.PanelInfos.Controls.Add(Me.txtLoja7)
    Me.PanelInfos.Controls.Add(Me.txtLoja6)
    Me.PanelInfos.Controls.Add(Me.txtLoja5)
    Me.PanelInfos.Controls.Add(Me.txtLoja4)
    Me.PanelInfos.Controls.Add(Me.txtLoja3)
    Me.PanelInfos.Controls.Add(Me.txtLoja2)
    Me.PanelInfos.Controls.Add(Me.txtLoja1)
    Me.PanelInfos.Controls.Add(Me.txtCodigo12)
    Me.PanelInfos.Controls.Add(Me.txtTelefone12)
    Me.PanelInfos.Controls.Add(Me.chkBloqueado12)
    Me.PanelInfos.Controls.Add(Me.txtCodigo11)
    Me.PanelInfos.Controls.Add(Me.txtTelefone11)
    Me.PanelInfos.Controls.Add(Me.chkBloqueado11)
    Me.PanelInfos.Controls.Add(Me.txtCodigo10)
    Me.PanelInfos.Controls.Add(Me.txtTelefone10)
    Me.PanelInfos.Controls.Add(Me.chkBloqueado10)
    Me.PanelInfos.Controls.Add(Me.txtCodigo9)
    Me.PanelInfos.Controls.Add(Me.txtTelefone9)
    Me.PanelInfos.Controls.Add(Me.chkBloqueado9)
    Me.PanelInfos.Controls.Add(Me.txtCodigo8)
    Me.PanelInfos.Controls.Add(Me.txtTelefone8)
    Me.PanelInfos.Controls.Add(Me.chkBloqueado8)
    Me.PanelInfos.Controls.Add(Me.txtCodigo7)
    Me.PanelInfos.Controls.Add(Me.txtTelefone7)
    Me.PanelInfos.Controls.Add(Me.chkBloqueado7)
    Me.PanelInfos.Controls.Add(Me.txtCodigo6)
    Me.PanelInfos.Controls.Add(Me.txtTelefone6)
    Me.PanelInfos.Controls.Add(Me.chkBloqueado6)
    Me.PanelInfos.Controls.Add(Me.txtCodigo5)
    Me.PanelInfos.Controls.Add(Me.txtTelefone5)
    Me.PanelInfos.Controls.Add(Me.chkBloqueado5)
    Me.PanelInfos.Controls.Add(Me.txtCodigo4)
    Me.PanelInfos.Controls.Add(Me.txtTelefone4)
    Me.PanelInfos.Controls.Add(Me.chkBloqueado4)
    Me.PanelInfos.Controls.Add(Me.txtCodigo3)
    Me.PanelInfos.Controls.Add(Me.txtTelefone3)
    Me.PanelInfos.Controls.Add(Me.chkBloqueado3)
    Me.PanelInfos.Controls.Add(Me.txtCodigo2)
    Me.PanelInfos.Controls.Add(Me.txtTelefone2)
    Me.PanelInfos.Controls.Add(Me.chkBloqueado2)
    Me.PanelInfos.Controls.Add(Me.txtCodigo1)
  End Sub

#End Region

End Class
