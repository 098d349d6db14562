Partial Class ucDadosFiscais

    Public WithEvents txtCstIPIMultiplos As Controles.TextoNumerico
    Public WithEvents lblFimVigenciaIPIMultiplos As System.Windows.Forms.Label

    ''' <summary>
    ''' Builds the fiscal-data panel: one column of boxes (ICMS, ISSQN, PIS, COFINS, and the PIS,
    ''' COFINS and IPI rates by validity period with their grids) that the product screen fills and
    ''' reads through the Public fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTributo = New System.Windows.Forms.Label()
        Me.cbTributo = New Stimulsoft.Controls.StiComboBox()
        Me.lblImposto = New System.Windows.Forms.Label()
        Me.txtImposto = New Controles.TextoNumerico()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbCST_DadosFiscais = New Stimulsoft.Controls.StiComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cbCSOSN_DadosFiscais = New Stimulsoft.Controls.StiComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtRedBaseICMS = New Controles.TextoNumerico()
        Me.lblNCM = New System.Windows.Forms.Label()
        Me.txtNCM = New Controles.TextoNumerico()
        Me.lblCFOP = New System.Windows.Forms.Label()
        Me.txtCFOP_Entrada = New Controles.TextoNumerico()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cbIAT = New Stimulsoft.Controls.StiComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cbIPPT = New Stimulsoft.Controls.StiComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cbTipoItem = New Stimulsoft.Controls.StiComboBox()
        Me.lblTextoFiscal = New System.Windows.Forms.Label()
        Me.txtTextoFiscal = New Controles.TextoNumerico()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.chkIndicadorIncentivoFiscal = New Stimulsoft.Controls.StiCheckBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtCodigoServicoAbrasf = New Controles.TextoNumerico()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtExigibilidadeIss = New Controles.TextoNumerico()
        Me.lblNaturezaISSQN = New System.Windows.Forms.Label()
        Me.txtNaturezaOperacaoISSQN = New Controles.TextoNumerico()
        Me.grpPISSimples = New System.Windows.Forms.GroupBox()
        Me.lblCstPIS = New System.Windows.Forms.Label()
        Me.txtCstPIS = New Controles.TextoNumerico()
        Me.lblTipoCalculo = New System.Windows.Forms.Label()
        Me.cbTipoCalculoPIS = New Stimulsoft.Controls.StiComboBox()
        Me.lclAliquotaPISPer = New System.Windows.Forms.Label()
        Me.txtAliquotaPISPer = New Controles.TextoNumerico()
        Me.lclAliquotaPISValor = New System.Windows.Forms.Label()
        Me.txtAliquotaPISValor = New Controles.TextoNumerico()
        Me.grpCofinsSimples = New System.Windows.Forms.GroupBox()
        Me.lblCSTCOFINS = New System.Windows.Forms.Label()
        Me.txtCstCOFINS = New Controles.TextoNumerico()
        Me.lblTipoCalculoCOFINS = New System.Windows.Forms.Label()
        Me.cbTipoCalculoCOFINS = New Stimulsoft.Controls.StiComboBox()
        Me.lclAliquotaCOFINSPer = New System.Windows.Forms.Label()
        Me.txtAliquotaCOFINSPer = New Controles.TextoNumerico()
        Me.lclAliquotaCOFINSValor = New System.Windows.Forms.Label()
        Me.txtAliquotaCOFINSValor = New Controles.TextoNumerico()
        Me.grpPISMultiplos = New System.Windows.Forms.GroupBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtCstPISMultiplos = New Controles.TextoNumerico()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cbTipoCalculoPISMultiplos = New Stimulsoft.Controls.StiComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtAliquotaPISPerMultiplos = New Controles.TextoNumerico()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtAliquotaPISValorMultiplos = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtInicioVigenciaPISMultiplos = New Controles.TextoNumerico()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFimVigenciaPISMultiplos = New Controles.TextoNumerico()
        Me.btInserirPIS = New Stimulsoft.Controls.StiButton()
        Me.btExcluirPIS = New Stimulsoft.Controls.StiButton()
        Me.gcPIS = New System.Windows.Forms.DataGridView()
        Me.colPISCst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPISTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPISValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPISGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPISVigenciaDataInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPISVigenciaDataFim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpCofinsMultiplos = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtCstCOFINSMultiplos = New Controles.TextoNumerico()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.cbTipoCalculoCOFINSMultiplos = New Stimulsoft.Controls.StiComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtAliquotaCOFINSPerMultiplos = New Controles.TextoNumerico()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtAliquotaCOFINSValorMultiplos = New Controles.TextoNumerico()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtInicioVigenciaCOFINSMultiplos = New Controles.TextoNumerico()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFimVigenciaCOFINSMultiplos = New Controles.TextoNumerico()
        Me.btInserirCofins = New Stimulsoft.Controls.StiButton()
        Me.btExcluirCofins = New Stimulsoft.Controls.StiButton()
        Me.gcCOFINS = New System.Windows.Forms.DataGridView()
        Me.colCOFINSCst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCOFINSTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCOFINSValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCOFINSGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCOFINSVigenciaDataInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCOFINSVigenciaDataFim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpIPIMultiplos = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCstIPIMultiplos = New Controles.TextoNumerico()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbTipoCalculoIPIMultiplos = New Stimulsoft.Controls.StiComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAliquotaIPIPerMultiplos = New Controles.TextoNumerico()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAliquotaIPIValorMultiplos = New Controles.TextoNumerico()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtInicioVigenciaIPIMultiplos = New Controles.TextoNumerico()
        Me.lblFimVigenciaIPIMultiplos = New System.Windows.Forms.Label()
        Me.txtFimVigenciaIPIMultiplos = New Controles.TextoNumerico()
        Me.btInserirIPI = New Stimulsoft.Controls.StiButton()
        Me.btExcluirIPI = New Stimulsoft.Controls.StiButton()
        Me.gcIPI = New System.Windows.Forms.DataGridView()
        Me.colIPITipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIPIValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIPIGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIPIVigenciaDataInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIPIVigenciaDataFim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblNaturezaReceita = New System.Windows.Forms.Label()
        Me.txtNaturezaReceita = New Controles.TextoNumerico()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.grpPISSimples.SuspendLayout()
        Me.grpCofinsSimples.SuspendLayout()
        Me.grpPISMultiplos.SuspendLayout()
        Me.grpCofinsMultiplos.SuspendLayout()
        Me.grpIPIMultiplos.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.gcPIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCOFINS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcIPI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTributo
        '
        Me.lblTributo.AutoSize = True
        Me.lblTributo.Location = New System.Drawing.Point(6, 9)
        Me.lblTributo.Name = "lblTributo"
        Me.lblTributo.Text = "Tributo"
        '
        'cbTributo
        '
        Me.cbTributo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTributo.ForeColor = System.Drawing.Color.Navy
        Me.cbTributo.Items.AddRange(New Object() {"I", "T", "F", "N", "S"})
        Me.cbTributo.Location = New System.Drawing.Point(110, 6)
        Me.cbTributo.Name = "cbTributo"
        Me.cbTributo.Size = New System.Drawing.Size(56, 21)
        Me.cbTributo.TabIndex = 0
        '
        'lblImposto
        '
        Me.lblImposto.AutoSize = True
        Me.lblImposto.Location = New System.Drawing.Point(6, 35)
        Me.lblImposto.Name = "lblImposto"
        Me.lblImposto.Text = "Alíquota ICMS"
        '
        'txtImposto
        '
        Me.txtImposto.ForeColor = System.Drawing.Color.Navy
        Me.txtImposto.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtImposto.Location = New System.Drawing.Point(110, 32)
        Me.txtImposto.Name = "txtImposto"
        Me.txtImposto.Size = New System.Drawing.Size(56, 21)
        Me.txtImposto.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "CST"
        '
        'cbCST_DadosFiscais
        '
        Me.cbCST_DadosFiscais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCST_DadosFiscais.ForeColor = System.Drawing.Color.Navy
        Me.cbCST_DadosFiscais.Items.AddRange(New Object() {"", "00", "10", "20", "30", "40", "41", "50", "51", "60", "70", "90"})
        Me.cbCST_DadosFiscais.Location = New System.Drawing.Point(110, 58)
        Me.cbCST_DadosFiscais.Name = "cbCST_DadosFiscais"
        Me.cbCST_DadosFiscais.Size = New System.Drawing.Size(72, 21)
        Me.cbCST_DadosFiscais.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "CSOSN"
        '
        'cbCSOSN_DadosFiscais
        '
        Me.cbCSOSN_DadosFiscais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCSOSN_DadosFiscais.ForeColor = System.Drawing.Color.Navy
        Me.cbCSOSN_DadosFiscais.Items.AddRange(New Object() {"", "101", "102", "103", "201", "202", "203", "300", "400", "500", "900"})
        Me.cbCSOSN_DadosFiscais.Location = New System.Drawing.Point(110, 84)
        Me.cbCSOSN_DadosFiscais.Name = "cbCSOSN_DadosFiscais"
        Me.cbCSOSN_DadosFiscais.Size = New System.Drawing.Size(72, 21)
        Me.cbCSOSN_DadosFiscais.TabIndex = 3
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 113)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Red. Base ICMS"
        '
        'txtRedBaseICMS
        '
        Me.txtRedBaseICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtRedBaseICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtRedBaseICMS.Location = New System.Drawing.Point(110, 110)
        Me.txtRedBaseICMS.Name = "txtRedBaseICMS"
        Me.txtRedBaseICMS.Size = New System.Drawing.Size(56, 21)
        Me.txtRedBaseICMS.TabIndex = 4
        '
        'lblNCM
        '
        Me.lblNCM.AutoSize = True
        Me.lblNCM.Location = New System.Drawing.Point(6, 139)
        Me.lblNCM.Name = "lblNCM"
        Me.lblNCM.Text = "NCM"
        '
        'txtNCM
        '
        Me.txtNCM.ForeColor = System.Drawing.Color.Navy
        Me.txtNCM.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtNCM.Location = New System.Drawing.Point(110, 136)
        Me.txtNCM.Name = "txtNCM"
        Me.txtNCM.Size = New System.Drawing.Size(104, 21)
        Me.txtNCM.TabIndex = 5
        '
        'lblCFOP
        '
        Me.lblCFOP.AutoSize = True
        Me.lblCFOP.Location = New System.Drawing.Point(6, 165)
        Me.lblCFOP.Name = "lblCFOP"
        Me.lblCFOP.Text = "CFOP Entrada"
        '
        'txtCFOP_Entrada
        '
        Me.txtCFOP_Entrada.ForeColor = System.Drawing.Color.Navy
        Me.txtCFOP_Entrada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtCFOP_Entrada.Location = New System.Drawing.Point(110, 162)
        Me.txtCFOP_Entrada.Name = "txtCFOP_Entrada"
        Me.txtCFOP_Entrada.Size = New System.Drawing.Size(56, 21)
        Me.txtCFOP_Entrada.TabIndex = 6
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 191)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "IAT"
        '
        'cbIAT
        '
        Me.cbIAT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIAT.ForeColor = System.Drawing.Color.Navy
        Me.cbIAT.Items.AddRange(New Object() {"", "A", "T"})
        Me.cbIAT.Location = New System.Drawing.Point(110, 188)
        Me.cbIAT.Name = "cbIAT"
        Me.cbIAT.Size = New System.Drawing.Size(56, 21)
        Me.cbIAT.TabIndex = 7
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 217)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "IPPT"
        '
        'cbIPPT
        '
        Me.cbIPPT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIPPT.ForeColor = System.Drawing.Color.Navy
        Me.cbIPPT.Items.AddRange(New Object() {"", "P", "T"})
        Me.cbIPPT.Location = New System.Drawing.Point(110, 214)
        Me.cbIPPT.Name = "cbIPPT"
        Me.cbIPPT.Size = New System.Drawing.Size(56, 21)
        Me.cbIPPT.TabIndex = 8
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 243)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Tipo Item"
        '
        'cbTipoItem
        '
        Me.cbTipoItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoItem.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoItem.Location = New System.Drawing.Point(110, 240)
        Me.cbTipoItem.Name = "cbTipoItem"
        Me.cbTipoItem.Size = New System.Drawing.Size(120, 21)
        Me.cbTipoItem.TabIndex = 9
        '
        'lblTextoFiscal
        '
        Me.lblTextoFiscal.AutoSize = True
        Me.lblTextoFiscal.Location = New System.Drawing.Point(6, 269)
        Me.lblTextoFiscal.Name = "lblTextoFiscal"
        Me.lblTextoFiscal.Text = "Texto Fiscal"
        '
        'txtTextoFiscal
        '
        Me.txtTextoFiscal.ForeColor = System.Drawing.Color.Navy
        Me.txtTextoFiscal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtTextoFiscal.Location = New System.Drawing.Point(110, 266)
        Me.txtTextoFiscal.Name = "txtTextoFiscal"
        Me.txtTextoFiscal.Size = New System.Drawing.Size(120, 21)
        Me.txtTextoFiscal.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTributo, Me.cbTributo, Me.lblImposto, Me.txtImposto, Me.Label16, Me.cbCST_DadosFiscais, Me.Label17, Me.cbCSOSN_DadosFiscais, Me.Label31, Me.txtRedBaseICMS, Me.lblNCM, Me.txtNCM, Me.lblCFOP, Me.txtCFOP_Entrada, Me.Label42, Me.cbIAT, Me.Label33, Me.cbIPPT, Me.Label30, Me.cbTipoItem, Me.lblTextoFiscal, Me.txtTextoFiscal})
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(232, 298)
        '
        'chkIndicadorIncentivoFiscal
        '
        Me.chkIndicadorIncentivoFiscal.AutoSize = True
        Me.chkIndicadorIncentivoFiscal.Text = "Indicador de Incentivo Fiscal"
        Me.chkIndicadorIncentivoFiscal.Location = New System.Drawing.Point(6, 18)
        Me.chkIndicadorIncentivoFiscal.Name = "chkIndicadorIncentivoFiscal"
        Me.chkIndicadorIncentivoFiscal.Size = New System.Drawing.Size(200, 21)
        Me.chkIndicadorIncentivoFiscal.TabIndex = 11
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 47)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Cód. Serviço"
        '
        'txtCodigoServicoAbrasf
        '
        Me.txtCodigoServicoAbrasf.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoServicoAbrasf.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtCodigoServicoAbrasf.Location = New System.Drawing.Point(110, 44)
        Me.txtCodigoServicoAbrasf.Name = "txtCodigoServicoAbrasf"
        Me.txtCodigoServicoAbrasf.Size = New System.Drawing.Size(80, 21)
        Me.txtCodigoServicoAbrasf.TabIndex = 12
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 73)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Exigibilidade"
        '
        'txtExigibilidadeIss
        '
        Me.txtExigibilidadeIss.ForeColor = System.Drawing.Color.Navy
        Me.txtExigibilidadeIss.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtExigibilidadeIss.Location = New System.Drawing.Point(110, 70)
        Me.txtExigibilidadeIss.Name = "txtExigibilidadeIss"
        Me.txtExigibilidadeIss.Size = New System.Drawing.Size(56, 21)
        Me.txtExigibilidadeIss.TabIndex = 13
        '
        'lblNaturezaISSQN
        '
        Me.lblNaturezaISSQN.AutoSize = True
        Me.lblNaturezaISSQN.Location = New System.Drawing.Point(6, 99)
        Me.lblNaturezaISSQN.Name = "lblNaturezaISSQN"
        Me.lblNaturezaISSQN.Text = "Natureza Operação"
        '
        'txtNaturezaOperacaoISSQN
        '
        Me.txtNaturezaOperacaoISSQN.ForeColor = System.Drawing.Color.Navy
        Me.txtNaturezaOperacaoISSQN.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtNaturezaOperacaoISSQN.Location = New System.Drawing.Point(110, 96)
        Me.txtNaturezaOperacaoISSQN.Name = "txtNaturezaOperacaoISSQN"
        Me.txtNaturezaOperacaoISSQN.Size = New System.Drawing.Size(56, 21)
        Me.txtNaturezaOperacaoISSQN.TabIndex = 14
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkIndicadorIncentivoFiscal, Me.Label46, Me.txtCodigoServicoAbrasf, Me.Label45, Me.txtExigibilidadeIss, Me.lblNaturezaISSQN, Me.txtNaturezaOperacaoISSQN})
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(232, 128)
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "ISSQN"
        '
        'lblCstPIS
        '
        Me.lblCstPIS.AutoSize = True
        Me.lblCstPIS.Location = New System.Drawing.Point(6, 21)
        Me.lblCstPIS.Name = "lblCstPIS"
        Me.lblCstPIS.Text = "CST"
        '
        'txtCstPIS
        '
        Me.txtCstPIS.ForeColor = System.Drawing.Color.Navy
        Me.txtCstPIS.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtCstPIS.Location = New System.Drawing.Point(110, 18)
        Me.txtCstPIS.Name = "txtCstPIS"
        Me.txtCstPIS.Size = New System.Drawing.Size(40, 21)
        Me.txtCstPIS.TabIndex = 15
        '
        'lblTipoCalculo
        '
        Me.lblTipoCalculo.AutoSize = True
        Me.lblTipoCalculo.Location = New System.Drawing.Point(6, 47)
        Me.lblTipoCalculo.Name = "lblTipoCalculo"
        Me.lblTipoCalculo.Text = "Tipo Cálculo"
        '
        'cbTipoCalculoPIS
        '
        Me.cbTipoCalculoPIS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCalculoPIS.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoCalculoPIS.Items.AddRange(New Object() {"", "PERCENTUAL", "VALOR"})
        Me.cbTipoCalculoPIS.Location = New System.Drawing.Point(110, 44)
        Me.cbTipoCalculoPIS.Name = "cbTipoCalculoPIS"
        Me.cbTipoCalculoPIS.Size = New System.Drawing.Size(104, 21)
        Me.cbTipoCalculoPIS.TabIndex = 16
        '
        'lclAliquotaPISPer
        '
        Me.lclAliquotaPISPer.AutoSize = True
        Me.lclAliquotaPISPer.Location = New System.Drawing.Point(6, 73)
        Me.lclAliquotaPISPer.Name = "lclAliquotaPISPer"
        Me.lclAliquotaPISPer.Text = "Alíquota %"
        '
        'txtAliquotaPISPer
        '
        Me.txtAliquotaPISPer.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaPISPer.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaPISPer.Location = New System.Drawing.Point(110, 70)
        Me.txtAliquotaPISPer.Name = "txtAliquotaPISPer"
        Me.txtAliquotaPISPer.Size = New System.Drawing.Size(56, 21)
        Me.txtAliquotaPISPer.TabIndex = 17
        '
        'lclAliquotaPISValor
        '
        Me.lclAliquotaPISValor.AutoSize = True
        Me.lclAliquotaPISValor.Location = New System.Drawing.Point(6, 99)
        Me.lclAliquotaPISValor.Name = "lclAliquotaPISValor"
        Me.lclAliquotaPISValor.Text = "Alíquota R$"
        '
        'txtAliquotaPISValor
        '
        Me.txtAliquotaPISValor.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaPISValor.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaPISValor.Location = New System.Drawing.Point(110, 96)
        Me.txtAliquotaPISValor.Name = "txtAliquotaPISValor"
        Me.txtAliquotaPISValor.Size = New System.Drawing.Size(56, 21)
        Me.txtAliquotaPISValor.TabIndex = 18
        '
        'grpPISSimples
        '
        Me.grpPISSimples.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblCstPIS, Me.txtCstPIS, Me.lblTipoCalculo, Me.cbTipoCalculoPIS, Me.lclAliquotaPISPer, Me.txtAliquotaPISPer, Me.lclAliquotaPISValor, Me.txtAliquotaPISValor})
        Me.grpPISSimples.Margin = New System.Windows.Forms.Padding(0)
        Me.grpPISSimples.Name = "grpPISSimples"
        Me.grpPISSimples.Size = New System.Drawing.Size(232, 128)
        Me.grpPISSimples.TabStop = False
        Me.grpPISSimples.Text = "PIS"
        '
        'lblCSTCOFINS
        '
        Me.lblCSTCOFINS.AutoSize = True
        Me.lblCSTCOFINS.Location = New System.Drawing.Point(6, 21)
        Me.lblCSTCOFINS.Name = "lblCSTCOFINS"
        Me.lblCSTCOFINS.Text = "CST"
        '
        'txtCstCOFINS
        '
        Me.txtCstCOFINS.ForeColor = System.Drawing.Color.Navy
        Me.txtCstCOFINS.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtCstCOFINS.Location = New System.Drawing.Point(110, 18)
        Me.txtCstCOFINS.Name = "txtCstCOFINS"
        Me.txtCstCOFINS.Size = New System.Drawing.Size(40, 21)
        Me.txtCstCOFINS.TabIndex = 19
        '
        'lblTipoCalculoCOFINS
        '
        Me.lblTipoCalculoCOFINS.AutoSize = True
        Me.lblTipoCalculoCOFINS.Location = New System.Drawing.Point(6, 47)
        Me.lblTipoCalculoCOFINS.Name = "lblTipoCalculoCOFINS"
        Me.lblTipoCalculoCOFINS.Text = "Tipo Cálculo"
        '
        'cbTipoCalculoCOFINS
        '
        Me.cbTipoCalculoCOFINS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCalculoCOFINS.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoCalculoCOFINS.Items.AddRange(New Object() {"", "PERCENTUAL", "VALOR"})
        Me.cbTipoCalculoCOFINS.Location = New System.Drawing.Point(110, 44)
        Me.cbTipoCalculoCOFINS.Name = "cbTipoCalculoCOFINS"
        Me.cbTipoCalculoCOFINS.Size = New System.Drawing.Size(104, 21)
        Me.cbTipoCalculoCOFINS.TabIndex = 20
        '
        'lclAliquotaCOFINSPer
        '
        Me.lclAliquotaCOFINSPer.AutoSize = True
        Me.lclAliquotaCOFINSPer.Location = New System.Drawing.Point(6, 73)
        Me.lclAliquotaCOFINSPer.Name = "lclAliquotaCOFINSPer"
        Me.lclAliquotaCOFINSPer.Text = "Alíquota %"
        '
        'txtAliquotaCOFINSPer
        '
        Me.txtAliquotaCOFINSPer.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaCOFINSPer.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaCOFINSPer.Location = New System.Drawing.Point(110, 70)
        Me.txtAliquotaCOFINSPer.Name = "txtAliquotaCOFINSPer"
        Me.txtAliquotaCOFINSPer.Size = New System.Drawing.Size(56, 21)
        Me.txtAliquotaCOFINSPer.TabIndex = 21
        '
        'lclAliquotaCOFINSValor
        '
        Me.lclAliquotaCOFINSValor.AutoSize = True
        Me.lclAliquotaCOFINSValor.Location = New System.Drawing.Point(6, 99)
        Me.lclAliquotaCOFINSValor.Name = "lclAliquotaCOFINSValor"
        Me.lclAliquotaCOFINSValor.Text = "Alíquota R$"
        '
        'txtAliquotaCOFINSValor
        '
        Me.txtAliquotaCOFINSValor.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaCOFINSValor.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaCOFINSValor.Location = New System.Drawing.Point(110, 96)
        Me.txtAliquotaCOFINSValor.Name = "txtAliquotaCOFINSValor"
        Me.txtAliquotaCOFINSValor.Size = New System.Drawing.Size(56, 21)
        Me.txtAliquotaCOFINSValor.TabIndex = 22
        '
        'grpCofinsSimples
        '
        Me.grpCofinsSimples.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblCSTCOFINS, Me.txtCstCOFINS, Me.lblTipoCalculoCOFINS, Me.cbTipoCalculoCOFINS, Me.lclAliquotaCOFINSPer, Me.txtAliquotaCOFINSPer, Me.lclAliquotaCOFINSValor, Me.txtAliquotaCOFINSValor})
        Me.grpCofinsSimples.Margin = New System.Windows.Forms.Padding(0)
        Me.grpCofinsSimples.Name = "grpCofinsSimples"
        Me.grpCofinsSimples.Size = New System.Drawing.Size(232, 128)
        Me.grpCofinsSimples.TabStop = False
        Me.grpCofinsSimples.Text = "COFINS"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 21)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "CST"
        '
        'txtCstPISMultiplos
        '
        Me.txtCstPISMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtCstPISMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtCstPISMultiplos.Location = New System.Drawing.Point(110, 18)
        Me.txtCstPISMultiplos.Name = "txtCstPISMultiplos"
        Me.txtCstPISMultiplos.Size = New System.Drawing.Size(40, 21)
        Me.txtCstPISMultiplos.TabIndex = 23
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 47)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "Tipo Cálculo"
        '
        'cbTipoCalculoPISMultiplos
        '
        Me.cbTipoCalculoPISMultiplos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCalculoPISMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoCalculoPISMultiplos.Items.AddRange(New Object() {"", "PERCENTUAL", "VALOR"})
        Me.cbTipoCalculoPISMultiplos.Location = New System.Drawing.Point(110, 44)
        Me.cbTipoCalculoPISMultiplos.Name = "cbTipoCalculoPISMultiplos"
        Me.cbTipoCalculoPISMultiplos.Size = New System.Drawing.Size(104, 21)
        Me.cbTipoCalculoPISMultiplos.TabIndex = 24
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 73)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "Alíquota %"
        '
        'txtAliquotaPISPerMultiplos
        '
        Me.txtAliquotaPISPerMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaPISPerMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaPISPerMultiplos.Location = New System.Drawing.Point(110, 70)
        Me.txtAliquotaPISPerMultiplos.Name = "txtAliquotaPISPerMultiplos"
        Me.txtAliquotaPISPerMultiplos.Size = New System.Drawing.Size(56, 21)
        Me.txtAliquotaPISPerMultiplos.TabIndex = 25
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(6, 99)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "Alíquota R$"
        '
        'txtAliquotaPISValorMultiplos
        '
        Me.txtAliquotaPISValorMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaPISValorMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaPISValorMultiplos.Location = New System.Drawing.Point(110, 96)
        Me.txtAliquotaPISValorMultiplos.Name = "txtAliquotaPISValorMultiplos"
        Me.txtAliquotaPISValorMultiplos.Size = New System.Drawing.Size(56, 21)
        Me.txtAliquotaPISValorMultiplos.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Início Vigência"
        '
        'txtInicioVigenciaPISMultiplos
        '
        Me.txtInicioVigenciaPISMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtInicioVigenciaPISMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtInicioVigenciaPISMultiplos.Location = New System.Drawing.Point(110, 122)
        Me.txtInicioVigenciaPISMultiplos.Name = "txtInicioVigenciaPISMultiplos"
        Me.txtInicioVigenciaPISMultiplos.Size = New System.Drawing.Size(80, 21)
        Me.txtInicioVigenciaPISMultiplos.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 151)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Fim Vigência"
        '
        'txtFimVigenciaPISMultiplos
        '
        Me.txtFimVigenciaPISMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtFimVigenciaPISMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtFimVigenciaPISMultiplos.Location = New System.Drawing.Point(110, 148)
        Me.txtFimVigenciaPISMultiplos.Name = "txtFimVigenciaPISMultiplos"
        Me.txtFimVigenciaPISMultiplos.Size = New System.Drawing.Size(80, 21)
        Me.txtFimVigenciaPISMultiplos.TabIndex = 28
        '
        'btInserirPIS
        '
        Me.btInserirPIS.Location = New System.Drawing.Point(6, 174)
        Me.btInserirPIS.Name = "btInserirPIS"
        Me.btInserirPIS.Size = New System.Drawing.Size(104, 24)
        Me.btInserirPIS.TabIndex = 29
        Me.btInserirPIS.Text = "Inserir"
        '
        'btExcluirPIS
        '
        Me.btExcluirPIS.Location = New System.Drawing.Point(118, 174)
        Me.btExcluirPIS.Name = "btExcluirPIS"
        Me.btExcluirPIS.Size = New System.Drawing.Size(104, 24)
        Me.btExcluirPIS.TabIndex = 30
        Me.btExcluirPIS.Text = "Excluir"
        '
        'colPISCst
        '
        Me.colPISCst.DataPropertyName = "Cst"
        Me.colPISCst.HeaderText = "Cst"
        Me.colPISCst.Name = "colPISCst"
        Me.colPISCst.ReadOnly = True
        '
        'colPISTipo
        '
        Me.colPISTipo.DataPropertyName = "Tipo"
        Me.colPISTipo.HeaderText = "Tipo"
        Me.colPISTipo.Name = "colPISTipo"
        Me.colPISTipo.ReadOnly = True
        '
        'colPISValor
        '
        Me.colPISValor.DataPropertyName = "Valor"
        Me.colPISValor.HeaderText = "Valor"
        Me.colPISValor.Name = "colPISValor"
        Me.colPISValor.ReadOnly = True
        '
        'colPISGuid
        '
        Me.colPISGuid.DataPropertyName = "Guid"
        Me.colPISGuid.HeaderText = "Guid"
        Me.colPISGuid.Name = "colPISGuid"
        Me.colPISGuid.ReadOnly = True
        Me.colPISGuid.Visible = False
        '
        'colPISVigenciaDataInicio
        '
        Me.colPISVigenciaDataInicio.DataPropertyName = "VigenciaDataInicio"
        Me.colPISVigenciaDataInicio.HeaderText = "VigenciaDataInicio"
        Me.colPISVigenciaDataInicio.Name = "colPISVigenciaDataInicio"
        Me.colPISVigenciaDataInicio.ReadOnly = True
        '
        'colPISVigenciaDataFim
        '
        Me.colPISVigenciaDataFim.DataPropertyName = "VigenciaDataFim"
        Me.colPISVigenciaDataFim.HeaderText = "VigenciaDataFim"
        Me.colPISVigenciaDataFim.Name = "colPISVigenciaDataFim"
        Me.colPISVigenciaDataFim.ReadOnly = True
        '
        'gcPIS
        '
        Me.gcPIS.AllowUserToAddRows = False
        Me.gcPIS.AllowUserToDeleteRows = False
        Me.gcPIS.AutoGenerateColumns = False
        Me.gcPIS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPISCst, Me.colPISTipo, Me.colPISValor, Me.colPISGuid, Me.colPISVigenciaDataInicio, Me.colPISVigenciaDataFim})
        Me.gcPIS.Location = New System.Drawing.Point(6, 204)
        Me.gcPIS.MultiSelect = False
        Me.gcPIS.Name = "gcPIS"
        Me.gcPIS.ReadOnly = True
        Me.gcPIS.RowHeadersVisible = False
        Me.gcPIS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gcPIS.Size = New System.Drawing.Size(220, 110)
        Me.gcPIS.TabIndex = 31
        '
        'grpPISMultiplos
        '
        Me.grpPISMultiplos.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label49, Me.txtCstPISMultiplos, Me.Label48, Me.cbTipoCalculoPISMultiplos, Me.Label50, Me.txtAliquotaPISPerMultiplos, Me.Label47, Me.txtAliquotaPISValorMultiplos, Me.Label1, Me.txtInicioVigenciaPISMultiplos, Me.Label2, Me.txtFimVigenciaPISMultiplos, Me.btInserirPIS, Me.btExcluirPIS, Me.gcPIS})
        Me.grpPISMultiplos.Margin = New System.Windows.Forms.Padding(0)
        Me.grpPISMultiplos.Name = "grpPISMultiplos"
        Me.grpPISMultiplos.Size = New System.Drawing.Size(232, 326)
        Me.grpPISMultiplos.TabStop = False
        Me.grpPISMultiplos.Text = "PIS - Vigências"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(6, 21)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "CST"
        '
        'txtCstCOFINSMultiplos
        '
        Me.txtCstCOFINSMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtCstCOFINSMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtCstCOFINSMultiplos.Location = New System.Drawing.Point(110, 18)
        Me.txtCstCOFINSMultiplos.Name = "txtCstCOFINSMultiplos"
        Me.txtCstCOFINSMultiplos.Size = New System.Drawing.Size(40, 21)
        Me.txtCstCOFINSMultiplos.TabIndex = 32
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, 47)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "Tipo Cálculo"
        '
        'cbTipoCalculoCOFINSMultiplos
        '
        Me.cbTipoCalculoCOFINSMultiplos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCalculoCOFINSMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoCalculoCOFINSMultiplos.Items.AddRange(New Object() {"", "PERCENTUAL", "VALOR"})
        Me.cbTipoCalculoCOFINSMultiplos.Location = New System.Drawing.Point(110, 44)
        Me.cbTipoCalculoCOFINSMultiplos.Name = "cbTipoCalculoCOFINSMultiplos"
        Me.cbTipoCalculoCOFINSMultiplos.Size = New System.Drawing.Size(104, 21)
        Me.cbTipoCalculoCOFINSMultiplos.TabIndex = 33
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(6, 73)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "Alíquota %"
        '
        'txtAliquotaCOFINSPerMultiplos
        '
        Me.txtAliquotaCOFINSPerMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaCOFINSPerMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaCOFINSPerMultiplos.Location = New System.Drawing.Point(110, 70)
        Me.txtAliquotaCOFINSPerMultiplos.Name = "txtAliquotaCOFINSPerMultiplos"
        Me.txtAliquotaCOFINSPerMultiplos.Size = New System.Drawing.Size(56, 21)
        Me.txtAliquotaCOFINSPerMultiplos.TabIndex = 34
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(6, 99)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "Alíquota R$"
        '
        'txtAliquotaCOFINSValorMultiplos
        '
        Me.txtAliquotaCOFINSValorMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaCOFINSValorMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaCOFINSValorMultiplos.Location = New System.Drawing.Point(110, 96)
        Me.txtAliquotaCOFINSValorMultiplos.Name = "txtAliquotaCOFINSValorMultiplos"
        Me.txtAliquotaCOFINSValorMultiplos.Size = New System.Drawing.Size(56, 21)
        Me.txtAliquotaCOFINSValorMultiplos.TabIndex = 35
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Início Vigência"
        '
        'txtInicioVigenciaCOFINSMultiplos
        '
        Me.txtInicioVigenciaCOFINSMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtInicioVigenciaCOFINSMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtInicioVigenciaCOFINSMultiplos.Location = New System.Drawing.Point(110, 122)
        Me.txtInicioVigenciaCOFINSMultiplos.Name = "txtInicioVigenciaCOFINSMultiplos"
        Me.txtInicioVigenciaCOFINSMultiplos.Size = New System.Drawing.Size(80, 21)
        Me.txtInicioVigenciaCOFINSMultiplos.TabIndex = 36
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Fim Vigência"
        '
        'txtFimVigenciaCOFINSMultiplos
        '
        Me.txtFimVigenciaCOFINSMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtFimVigenciaCOFINSMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtFimVigenciaCOFINSMultiplos.Location = New System.Drawing.Point(110, 148)
        Me.txtFimVigenciaCOFINSMultiplos.Name = "txtFimVigenciaCOFINSMultiplos"
        Me.txtFimVigenciaCOFINSMultiplos.Size = New System.Drawing.Size(80, 21)
        Me.txtFimVigenciaCOFINSMultiplos.TabIndex = 37
        '
        'btInserirCofins
        '
        Me.btInserirCofins.Location = New System.Drawing.Point(6, 174)
        Me.btInserirCofins.Name = "btInserirCofins"
        Me.btInserirCofins.Size = New System.Drawing.Size(104, 24)
        Me.btInserirCofins.TabIndex = 38
        Me.btInserirCofins.Text = "Inserir"
        '
        'btExcluirCofins
        '
        Me.btExcluirCofins.Location = New System.Drawing.Point(118, 174)
        Me.btExcluirCofins.Name = "btExcluirCofins"
        Me.btExcluirCofins.Size = New System.Drawing.Size(104, 24)
        Me.btExcluirCofins.TabIndex = 39
        Me.btExcluirCofins.Text = "Excluir"
        '
        'colCOFINSCst
        '
        Me.colCOFINSCst.DataPropertyName = "Cst"
        Me.colCOFINSCst.HeaderText = "Cst"
        Me.colCOFINSCst.Name = "colCOFINSCst"
        Me.colCOFINSCst.ReadOnly = True
        '
        'colCOFINSTipo
        '
        Me.colCOFINSTipo.DataPropertyName = "Tipo"
        Me.colCOFINSTipo.HeaderText = "Tipo"
        Me.colCOFINSTipo.Name = "colCOFINSTipo"
        Me.colCOFINSTipo.ReadOnly = True
        '
        'colCOFINSValor
        '
        Me.colCOFINSValor.DataPropertyName = "Valor"
        Me.colCOFINSValor.HeaderText = "Valor"
        Me.colCOFINSValor.Name = "colCOFINSValor"
        Me.colCOFINSValor.ReadOnly = True
        '
        'colCOFINSGuid
        '
        Me.colCOFINSGuid.DataPropertyName = "Guid"
        Me.colCOFINSGuid.HeaderText = "Guid"
        Me.colCOFINSGuid.Name = "colCOFINSGuid"
        Me.colCOFINSGuid.ReadOnly = True
        Me.colCOFINSGuid.Visible = False
        '
        'colCOFINSVigenciaDataInicio
        '
        Me.colCOFINSVigenciaDataInicio.DataPropertyName = "VigenciaDataInicio"
        Me.colCOFINSVigenciaDataInicio.HeaderText = "VigenciaDataInicio"
        Me.colCOFINSVigenciaDataInicio.Name = "colCOFINSVigenciaDataInicio"
        Me.colCOFINSVigenciaDataInicio.ReadOnly = True
        '
        'colCOFINSVigenciaDataFim
        '
        Me.colCOFINSVigenciaDataFim.DataPropertyName = "VigenciaDataFim"
        Me.colCOFINSVigenciaDataFim.HeaderText = "VigenciaDataFim"
        Me.colCOFINSVigenciaDataFim.Name = "colCOFINSVigenciaDataFim"
        Me.colCOFINSVigenciaDataFim.ReadOnly = True
        '
        'gcCOFINS
        '
        Me.gcCOFINS.AllowUserToAddRows = False
        Me.gcCOFINS.AllowUserToDeleteRows = False
        Me.gcCOFINS.AutoGenerateColumns = False
        Me.gcCOFINS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCOFINSCst, Me.colCOFINSTipo, Me.colCOFINSValor, Me.colCOFINSGuid, Me.colCOFINSVigenciaDataInicio, Me.colCOFINSVigenciaDataFim})
        Me.gcCOFINS.Location = New System.Drawing.Point(6, 204)
        Me.gcCOFINS.MultiSelect = False
        Me.gcCOFINS.Name = "gcCOFINS"
        Me.gcCOFINS.ReadOnly = True
        Me.gcCOFINS.RowHeadersVisible = False
        Me.gcCOFINS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gcCOFINS.Size = New System.Drawing.Size(220, 110)
        Me.gcCOFINS.TabIndex = 40
        '
        'grpCofinsMultiplos
        '
        Me.grpCofinsMultiplos.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label54, Me.txtCstCOFINSMultiplos, Me.Label53, Me.cbTipoCalculoCOFINSMultiplos, Me.Label55, Me.txtAliquotaCOFINSPerMultiplos, Me.Label52, Me.txtAliquotaCOFINSValorMultiplos, Me.Label3, Me.txtInicioVigenciaCOFINSMultiplos, Me.Label4, Me.txtFimVigenciaCOFINSMultiplos, Me.btInserirCofins, Me.btExcluirCofins, Me.gcCOFINS})
        Me.grpCofinsMultiplos.Margin = New System.Windows.Forms.Padding(0)
        Me.grpCofinsMultiplos.Name = "grpCofinsMultiplos"
        Me.grpCofinsMultiplos.Size = New System.Drawing.Size(232, 326)
        Me.grpCofinsMultiplos.TabStop = False
        Me.grpCofinsMultiplos.Text = "COFINS - Vigências"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "CST"
        '
        'txtCstIPIMultiplos
        '
        Me.txtCstIPIMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtCstIPIMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtCstIPIMultiplos.Location = New System.Drawing.Point(110, 18)
        Me.txtCstIPIMultiplos.Name = "txtCstIPIMultiplos"
        Me.txtCstIPIMultiplos.Size = New System.Drawing.Size(40, 21)
        Me.txtCstIPIMultiplos.TabIndex = 41
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Tipo Cálculo"
        '
        'cbTipoCalculoIPIMultiplos
        '
        Me.cbTipoCalculoIPIMultiplos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCalculoIPIMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoCalculoIPIMultiplos.Items.AddRange(New Object() {"", "PERCENTUAL", "VALOR"})
        Me.cbTipoCalculoIPIMultiplos.Location = New System.Drawing.Point(110, 44)
        Me.cbTipoCalculoIPIMultiplos.Name = "cbTipoCalculoIPIMultiplos"
        Me.cbTipoCalculoIPIMultiplos.Size = New System.Drawing.Size(104, 21)
        Me.cbTipoCalculoIPIMultiplos.TabIndex = 42
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 73)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Alíquota %"
        '
        'txtAliquotaIPIPerMultiplos
        '
        Me.txtAliquotaIPIPerMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaIPIPerMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaIPIPerMultiplos.Location = New System.Drawing.Point(110, 70)
        Me.txtAliquotaIPIPerMultiplos.Name = "txtAliquotaIPIPerMultiplos"
        Me.txtAliquotaIPIPerMultiplos.Size = New System.Drawing.Size(56, 21)
        Me.txtAliquotaIPIPerMultiplos.TabIndex = 43
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Alíquota R$"
        '
        'txtAliquotaIPIValorMultiplos
        '
        Me.txtAliquotaIPIValorMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaIPIValorMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaIPIValorMultiplos.Location = New System.Drawing.Point(110, 96)
        Me.txtAliquotaIPIValorMultiplos.Name = "txtAliquotaIPIValorMultiplos"
        Me.txtAliquotaIPIValorMultiplos.Size = New System.Drawing.Size(56, 21)
        Me.txtAliquotaIPIValorMultiplos.TabIndex = 44
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 125)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Início Vigência"
        '
        'txtInicioVigenciaIPIMultiplos
        '
        Me.txtInicioVigenciaIPIMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtInicioVigenciaIPIMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtInicioVigenciaIPIMultiplos.Location = New System.Drawing.Point(110, 122)
        Me.txtInicioVigenciaIPIMultiplos.Name = "txtInicioVigenciaIPIMultiplos"
        Me.txtInicioVigenciaIPIMultiplos.Size = New System.Drawing.Size(80, 21)
        Me.txtInicioVigenciaIPIMultiplos.TabIndex = 45
        '
        'lblFimVigenciaIPIMultiplos
        '
        Me.lblFimVigenciaIPIMultiplos.AutoSize = True
        Me.lblFimVigenciaIPIMultiplos.Location = New System.Drawing.Point(6, 151)
        Me.lblFimVigenciaIPIMultiplos.Name = "lblFimVigenciaIPIMultiplos"
        Me.lblFimVigenciaIPIMultiplos.Text = "Fim Vigência"
        '
        'txtFimVigenciaIPIMultiplos
        '
        Me.txtFimVigenciaIPIMultiplos.ForeColor = System.Drawing.Color.Navy
        Me.txtFimVigenciaIPIMultiplos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtFimVigenciaIPIMultiplos.Location = New System.Drawing.Point(110, 148)
        Me.txtFimVigenciaIPIMultiplos.Name = "txtFimVigenciaIPIMultiplos"
        Me.txtFimVigenciaIPIMultiplos.Size = New System.Drawing.Size(80, 21)
        Me.txtFimVigenciaIPIMultiplos.TabIndex = 46
        '
        'btInserirIPI
        '
        Me.btInserirIPI.Location = New System.Drawing.Point(6, 174)
        Me.btInserirIPI.Name = "btInserirIPI"
        Me.btInserirIPI.Size = New System.Drawing.Size(104, 24)
        Me.btInserirIPI.TabIndex = 47
        Me.btInserirIPI.Text = "Inserir"
        '
        'btExcluirIPI
        '
        Me.btExcluirIPI.Location = New System.Drawing.Point(118, 174)
        Me.btExcluirIPI.Name = "btExcluirIPI"
        Me.btExcluirIPI.Size = New System.Drawing.Size(104, 24)
        Me.btExcluirIPI.TabIndex = 48
        Me.btExcluirIPI.Text = "Excluir"
        '
        'colIPITipo
        '
        Me.colIPITipo.DataPropertyName = "Tipo"
        Me.colIPITipo.HeaderText = "Tipo"
        Me.colIPITipo.Name = "colIPITipo"
        Me.colIPITipo.ReadOnly = True
        '
        'colIPIValor
        '
        Me.colIPIValor.DataPropertyName = "Valor"
        Me.colIPIValor.HeaderText = "Valor"
        Me.colIPIValor.Name = "colIPIValor"
        Me.colIPIValor.ReadOnly = True
        '
        'colIPIGuid
        '
        Me.colIPIGuid.DataPropertyName = "Guid"
        Me.colIPIGuid.HeaderText = "Guid"
        Me.colIPIGuid.Name = "colIPIGuid"
        Me.colIPIGuid.ReadOnly = True
        Me.colIPIGuid.Visible = False
        '
        'colIPIVigenciaDataInicio
        '
        Me.colIPIVigenciaDataInicio.DataPropertyName = "VigenciaDataInicio"
        Me.colIPIVigenciaDataInicio.HeaderText = "VigenciaDataInicio"
        Me.colIPIVigenciaDataInicio.Name = "colIPIVigenciaDataInicio"
        Me.colIPIVigenciaDataInicio.ReadOnly = True
        '
        'colIPIVigenciaDataFim
        '
        Me.colIPIVigenciaDataFim.DataPropertyName = "VigenciaDataFim"
        Me.colIPIVigenciaDataFim.HeaderText = "VigenciaDataFim"
        Me.colIPIVigenciaDataFim.Name = "colIPIVigenciaDataFim"
        Me.colIPIVigenciaDataFim.ReadOnly = True
        '
        'gcIPI
        '
        Me.gcIPI.AllowUserToAddRows = False
        Me.gcIPI.AllowUserToDeleteRows = False
        Me.gcIPI.AutoGenerateColumns = False
        Me.gcIPI.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIPITipo, Me.colIPIValor, Me.colIPIGuid, Me.colIPIVigenciaDataInicio, Me.colIPIVigenciaDataFim})
        Me.gcIPI.Location = New System.Drawing.Point(6, 204)
        Me.gcIPI.MultiSelect = False
        Me.gcIPI.Name = "gcIPI"
        Me.gcIPI.ReadOnly = True
        Me.gcIPI.RowHeadersVisible = False
        Me.gcIPI.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gcIPI.Size = New System.Drawing.Size(220, 110)
        Me.gcIPI.TabIndex = 49
        '
        'grpIPIMultiplos
        '
        Me.grpIPIMultiplos.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.txtCstIPIMultiplos, Me.Label9, Me.cbTipoCalculoIPIMultiplos, Me.Label11, Me.txtAliquotaIPIPerMultiplos, Me.Label8, Me.txtAliquotaIPIValorMultiplos, Me.Label7, Me.txtInicioVigenciaIPIMultiplos, Me.lblFimVigenciaIPIMultiplos, Me.txtFimVigenciaIPIMultiplos, Me.btInserirIPI, Me.btExcluirIPI, Me.gcIPI})
        Me.grpIPIMultiplos.Margin = New System.Windows.Forms.Padding(0)
        Me.grpIPIMultiplos.Name = "grpIPIMultiplos"
        Me.grpIPIMultiplos.Size = New System.Drawing.Size(232, 326)
        Me.grpIPIMultiplos.TabStop = False
        Me.grpIPIMultiplos.Text = "IPI - Vigências"
        '
        'lblNaturezaReceita
        '
        Me.lblNaturezaReceita.AutoSize = True
        Me.lblNaturezaReceita.Location = New System.Drawing.Point(6, 9)
        Me.lblNaturezaReceita.Name = "lblNaturezaReceita"
        Me.lblNaturezaReceita.Text = "Natureza Receita"
        '
        'txtNaturezaReceita
        '
        Me.txtNaturezaReceita.ForeColor = System.Drawing.Color.Navy
        Me.txtNaturezaReceita.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtNaturezaReceita.Location = New System.Drawing.Point(110, 6)
        Me.txtNaturezaReceita.Name = "txtNaturezaReceita"
        Me.txtNaturezaReceita.Size = New System.Drawing.Size(56, 21)
        Me.txtNaturezaReceita.TabIndex = 50
        '
        'Panel3
        '
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblNaturezaReceita, Me.txtNaturezaReceita})
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(232, 38)
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1, Me.GroupBox9, Me.grpPISSimples, Me.grpCofinsSimples, Me.grpPISMultiplos, Me.grpCofinsMultiplos, Me.grpIPIMultiplos, Me.Panel3})
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'ucDadosFiscais
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "ucDadosFiscais"
        CType(Me.gcPIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCOFINS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcIPI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.grpPISSimples.ResumeLayout(False)
        Me.grpPISSimples.PerformLayout()
        Me.grpCofinsSimples.ResumeLayout(False)
        Me.grpCofinsSimples.PerformLayout()
        Me.grpPISMultiplos.ResumeLayout(False)
        Me.grpPISMultiplos.PerformLayout()
        Me.grpCofinsMultiplos.ResumeLayout(False)
        Me.grpCofinsMultiplos.PerformLayout()
        Me.grpIPIMultiplos.ResumeLayout(False)
        Me.grpIPIMultiplos.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
