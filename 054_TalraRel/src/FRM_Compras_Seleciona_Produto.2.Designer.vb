Partial Public Class FRM_Compras_Seleciona_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Compras_Seleciona_Produto))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtBaseCalcCofins = New Controles.TextoNumerico
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAliqValorCofins = New Controles.TextoNumerico
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtAliqPerCofins = New Controles.TextoNumerico
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtCstCofins = New Controles.TextoNumerico
        Me.cbTipoCalcCofins = New Stimulsoft.Controls.StiComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBaseCalcPis = New Controles.TextoNumerico
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAliqValorPis = New Controles.TextoNumerico
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAliqPerPis = New Controles.TextoNumerico
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCstPis = New Controles.TextoNumerico
        Me.cbTipoCalculoPis = New Stimulsoft.Controls.StiComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblValorICMS = New System.Windows.Forms.Label
        Me.txtUnVenda = New Controles.TextoNumerico
        Me.lblFator = New System.Windows.Forms.Label
        Me.txtFator = New Controles.TextoNumerico
        Me.cb_Tributo = New Stimulsoft.Controls.StiComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cb_CFOP = New Stimulsoft.Controls.StiComboBox
        Me.lblICMS = New System.Windows.Forms.Label
        Me.txtICMS = New Controles.TextoNumerico
        Me.txtCodigoReferencia = New Controles.TextoNumerico
        Me.lblUnCompra = New System.Windows.Forms.Label
        Me.txtQtde = New Controles.TextoNumerico
        Me.txtValor = New Controles.TextoNumerico
        Me.lblNomeProduto = New System.Windows.Forms.Label
        Me.lblQtde = New System.Windows.Forms.Label
        Me.txtNomeProduto = New Controles.TextoNumerico
        Me.lblPrecoUn = New System.Windows.Forms.Label
        Me.txtPrecoUn = New Controles.TextoNumerico
        Me.lblCFOP = New System.Windows.Forms.Label
        Me.txtCodigoProduto = New Controles.TextoNumerico
        Me.lblSubgrupo = New System.Windows.Forms.Label
        Me.lblCodigoProduto = New System.Windows.Forms.Label
        Me.txtUnCompra = New Controles.TextoNumerico
        Me.txtGrupo = New Controles.TextoNumerico
        Me.txtSubgrupo = New Controles.TextoNumerico
        Me.lblValor = New System.Windows.Forms.Label
        Me.lblCodigoReferencia = New System.Windows.Forms.Label
        Me.lblIPI = New System.Windows.Forms.Label
        Me.lblGrupo = New System.Windows.Forms.Label
        Me.txtIPI = New Controles.TextoNumerico
        Me.btAdicionar = New Stimulsoft.Controls.StiButton
        Me.txtAliquotaIPI = New Controles.TextoNumerico
        Me.lblBaseICMS = New System.Windows.Forms.Label
        Me.txtBaseICMS = New Controles.TextoNumerico
        Me.txtValorICMS = New Controles.TextoNumerico
        Me.txtBaseICMSST = New Controles.TextoNumerico
        Me.lblBaseICMSST = New System.Windows.Forms.Label
        Me.lblValorICMSST = New System.Windows.Forms.Label
        Me.txtValorICMSST = New Controles.TextoNumerico
        Me.cb_CSOSN = New Stimulsoft.Controls.StiComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cb_CST = New Stimulsoft.Controls.StiComboBox
        Me.lblCST = New System.Windows.Forms.Label
        Me.lbldesconto = New System.Windows.Forms.Label
        Me.txtValorDesconto = New Controles.TextoNumerico
        Me.lblacrescimo = New System.Windows.Forms.Label
        Me.txtValorAcrescimo = New Controles.TextoNumerico
        Me.lblUnVenda = New System.Windows.Forms.Label
        Me.TxtPlano1 = New Controles.TextoNumerico
        Me.TxtPlano2 = New Controles.TextoNumerico
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCardapio = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuAddProduto = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuAlterarFator = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuLimpa = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        Me.ImageList2.Images.SetKeyName(4, "")
        Me.ImageList2.Images.SetKeyName(5, "")
        Me.ImageList2.Images.SetKeyName(6, "")
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "")
        Me.ImageList3.Images.SetKeyName(1, "")
        Me.ImageList3.Images.SetKeyName(2, "")
        Me.ImageList3.Images.SetKeyName(3, "")
        Me.ImageList3.Images.SetKeyName(4, "")
        Me.ImageList3.Images.SetKeyName(5, "")
        Me.ImageList3.Images.SetKeyName(6, "")
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(9, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(871, 330)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.lblValorICMS)
        Me.GroupBox1.Controls.Add(Me.txtUnVenda)
        Me.GroupBox1.Controls.Add(Me.lblFator)
        Me.GroupBox1.Controls.Add(Me.txtFator)
        Me.GroupBox1.Controls.Add(Me.cb_Tributo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cb_CFOP)
        Me.GroupBox1.Controls.Add(Me.lblICMS)
        Me.GroupBox1.Controls.Add(Me.txtICMS)
        Me.GroupBox1.Controls.Add(Me.txtCodigoReferencia)
        Me.GroupBox1.Controls.Add(Me.lblUnCompra)
        Me.GroupBox1.Controls.Add(Me.txtQtde)
        Me.GroupBox1.Controls.Add(Me.txtValor)
        Me.GroupBox1.Controls.Add(Me.lblNomeProduto)
        Me.GroupBox1.Controls.Add(Me.lblQtde)
        Me.GroupBox1.Controls.Add(Me.txtNomeProduto)
        Me.GroupBox1.Controls.Add(Me.lblPrecoUn)
        Me.GroupBox1.Controls.Add(Me.txtPrecoUn)
        Me.GroupBox1.Controls.Add(Me.lblCFOP)
        Me.GroupBox1.Controls.Add(Me.txtCodigoProduto)
        Me.GroupBox1.Controls.Add(Me.lblSubgrupo)
        Me.GroupBox1.Controls.Add(Me.lblCodigoProduto)
        Me.GroupBox1.Controls.Add(Me.txtUnCompra)
        Me.GroupBox1.Controls.Add(Me.txtGrupo)
        Me.GroupBox1.Controls.Add(Me.txtSubgrupo)
        Me.GroupBox1.Controls.Add(Me.lblValor)
        Me.GroupBox1.Controls.Add(Me.lblCodigoReferencia)
        Me.GroupBox1.Controls.Add(Me.lblIPI)
        Me.GroupBox1.Controls.Add(Me.lblGrupo)
        Me.GroupBox1.Controls.Add(Me.txtIPI)
        Me.GroupBox1.Controls.Add(Me.btAdicionar)
        Me.GroupBox1.Controls.Add(Me.txtAliquotaIPI)
        Me.GroupBox1.Controls.Add(Me.lblBaseICMS)
        Me.GroupBox1.Controls.Add(Me.txtBaseICMS)
        Me.GroupBox1.Controls.Add(Me.txtValorICMS)
        Me.GroupBox1.Controls.Add(Me.txtBaseICMSST)
        Me.GroupBox1.Controls.Add(Me.lblBaseICMSST)
        Me.GroupBox1.Controls.Add(Me.lblValorICMSST)
        Me.GroupBox1.Controls.Add(Me.txtValorICMSST)
        Me.GroupBox1.Controls.Add(Me.cb_CSOSN)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cb_CST)
        Me.GroupBox1.Controls.Add(Me.lblCST)
        Me.GroupBox1.Controls.Add(Me.lbldesconto)
        Me.GroupBox1.Controls.Add(Me.txtValorDesconto)
        Me.GroupBox1.Controls.Add(Me.lblacrescimo)
        Me.GroupBox1.Controls.Add(Me.txtValorAcrescimo)
        Me.GroupBox1.Controls.Add(Me.lblUnVenda)
        Me.GroupBox1.Controls.Add(Me.TxtPlano1)
        Me.GroupBox1.Controls.Add(Me.TxtPlano2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(857, 312)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Produto"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txtBaseCalcCofins)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtAliqValorCofins)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtAliqPerCofins)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtCstCofins)
        Me.GroupBox3.Controls.Add(Me.cbTipoCalcCofins)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 232)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(624, 64)
        Me.GroupBox3.TabIndex = 22
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "COFINS"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(472, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 12)
        Me.Label7.TabIndex = 331
        Me.Label7.Text = "Base Cálc. COFINS"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBaseCalcCofins
        '
        Me.txtBaseCalcCofins.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseCalcCofins.BackColor = System.Drawing.Color.White
        Me.txtBaseCalcCofins.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtBaseCalcCofins.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseCalcCofins.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtBaseCalcCofins.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseCalcCofins.ForeColor = System.Drawing.Color.Navy
        Me.txtBaseCalcCofins.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtBaseCalcCofins.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtBaseCalcCofins.Location = New System.Drawing.Point(472, 32)
        Me.txtBaseCalcCofins.MaxLength = 10
        Me.txtBaseCalcCofins.MostrarMensagem = True
        Me.txtBaseCalcCofins.Name = "txtBaseCalcCofins"
        Me.txtBaseCalcCofins.Size = New System.Drawing.Size(128, 20)
        Me.txtBaseCalcCofins.TabIndex = 4
        Me.txtBaseCalcCofins.Tag = "OBRIGATORIO"
        Me.txtBaseCalcCofins.Text = "12,00"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(336, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 12)
        Me.Label8.TabIndex = 329
        Me.Label8.Text = "Alíquota (R$)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAliqValorCofins
        '
        Me.txtAliqValorCofins.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliqValorCofins.BackColor = System.Drawing.Color.White
        Me.txtAliqValorCofins.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtAliqValorCofins.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliqValorCofins.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtAliqValorCofins.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliqValorCofins.ForeColor = System.Drawing.Color.Navy
        Me.txtAliqValorCofins.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtAliqValorCofins.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtAliqValorCofins.Location = New System.Drawing.Point(336, 32)
        Me.txtAliqValorCofins.MaxLength = 10
        Me.txtAliqValorCofins.MostrarMensagem = True
        Me.txtAliqValorCofins.Name = "txtAliqValorCofins"
        Me.txtAliqValorCofins.Size = New System.Drawing.Size(120, 20)
        Me.txtAliqValorCofins.TabIndex = 3
        Me.txtAliqValorCofins.Tag = "OBRIGATORIO"
        Me.txtAliqValorCofins.Text = "12,00"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(224, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 12)
        Me.Label9.TabIndex = 327
        Me.Label9.Text = "Alíquota (%)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAliqPerCofins
        '
        Me.txtAliqPerCofins.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliqPerCofins.BackColor = System.Drawing.Color.White
        Me.txtAliqPerCofins.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtAliqPerCofins.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliqPerCofins.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtAliqPerCofins.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliqPerCofins.ForeColor = System.Drawing.Color.Navy
        Me.txtAliqPerCofins.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtAliqPerCofins.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtAliqPerCofins.Location = New System.Drawing.Point(224, 32)
        Me.txtAliqPerCofins.MaxLength = 10
        Me.txtAliqPerCofins.MostrarMensagem = True
        Me.txtAliqPerCofins.Name = "txtAliqPerCofins"
        Me.txtAliqPerCofins.Size = New System.Drawing.Size(96, 20)
        Me.txtAliqPerCofins.TabIndex = 2
        Me.txtAliqPerCofins.Tag = "OBRIGATORIO"
        Me.txtAliqPerCofins.Text = "12,00"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 12)
        Me.Label10.TabIndex = 325
        Me.Label10.Text = "CST COFINS"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCstCofins
        '
        Me.txtCstCofins.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCstCofins.BackColor = System.Drawing.Color.White
        Me.txtCstCofins.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtCstCofins.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCstCofins.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCstCofins.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCstCofins.ForeColor = System.Drawing.Color.Navy
        Me.txtCstCofins.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtCstCofins.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCstCofins.Location = New System.Drawing.Point(8, 32)
        Me.txtCstCofins.MaxLength = 10
        Me.txtCstCofins.MostrarMensagem = True
        Me.txtCstCofins.Name = "txtCstCofins"
        Me.txtCstCofins.ReadOnly = True
        Me.txtCstCofins.Size = New System.Drawing.Size(80, 20)
        Me.txtCstCofins.TabIndex = 0
        Me.txtCstCofins.Tag = "OBRIGATORIO"
        Me.txtCstCofins.Text = "12,00"
        '
        'cbTipoCalcCofins
        '
        Me.cbTipoCalcCofins.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCalcCofins.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTipoCalcCofins.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoCalcCofins.Items.AddRange(New Object() {"", "PERCENTUAL", "VALOR"})
        Me.cbTipoCalcCofins.Location = New System.Drawing.Point(104, 32)
        Me.cbTipoCalcCofins.Name = "cbTipoCalcCofins"
        Me.cbTipoCalcCofins.Size = New System.Drawing.Size(104, 20)
        Me.cbTipoCalcCofins.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(104, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 12)
        Me.Label11.TabIndex = 323
        Me.Label11.Text = "Tipo de Cáculo"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtBaseCalcPis)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtAliqValorPis)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtAliqPerPis)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtCstPis)
        Me.GroupBox2.Controls.Add(Me.cbTipoCalculoPis)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(624, 64)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PIS"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(472, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 12)
        Me.Label6.TabIndex = 331
        Me.Label6.Text = "Base Cálc. PIS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBaseCalcPis
        '
        Me.txtBaseCalcPis.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseCalcPis.BackColor = System.Drawing.Color.White
        Me.txtBaseCalcPis.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtBaseCalcPis.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseCalcPis.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtBaseCalcPis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseCalcPis.ForeColor = System.Drawing.Color.Navy
        Me.txtBaseCalcPis.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtBaseCalcPis.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtBaseCalcPis.Location = New System.Drawing.Point(472, 32)
        Me.txtBaseCalcPis.MaxLength = 10
        Me.txtBaseCalcPis.MostrarMensagem = True
        Me.txtBaseCalcPis.Name = "txtBaseCalcPis"
        Me.txtBaseCalcPis.Size = New System.Drawing.Size(128, 20)
        Me.txtBaseCalcPis.TabIndex = 4
        Me.txtBaseCalcPis.Tag = "OBRIGATORIO"
        Me.txtBaseCalcPis.Text = "12,00"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(336, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 12)
        Me.Label5.TabIndex = 329
        Me.Label5.Text = "Alíquota (R$)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAliqValorPis
        '
        Me.txtAliqValorPis.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliqValorPis.BackColor = System.Drawing.Color.White
        Me.txtAliqValorPis.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtAliqValorPis.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliqValorPis.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtAliqValorPis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliqValorPis.ForeColor = System.Drawing.Color.Navy
        Me.txtAliqValorPis.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtAliqValorPis.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtAliqValorPis.Location = New System.Drawing.Point(336, 32)
        Me.txtAliqValorPis.MaxLength = 10
        Me.txtAliqValorPis.MostrarMensagem = True
        Me.txtAliqValorPis.Name = "txtAliqValorPis"
        Me.txtAliqValorPis.Size = New System.Drawing.Size(120, 20)
        Me.txtAliqValorPis.TabIndex = 3
        Me.txtAliqValorPis.Tag = "OBRIGATORIO"
        Me.txtAliqValorPis.Text = "12,00"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(224, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 12)
        Me.Label4.TabIndex = 327
        Me.Label4.Text = "Alíquota (%)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAliqPerPis
        '
        Me.txtAliqPerPis.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliqPerPis.BackColor = System.Drawing.Color.White
        Me.txtAliqPerPis.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtAliqPerPis.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliqPerPis.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtAliqPerPis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliqPerPis.ForeColor = System.Drawing.Color.Navy
        Me.txtAliqPerPis.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtAliqPerPis.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtAliqPerPis.Location = New System.Drawing.Point(224, 32)
        Me.txtAliqPerPis.MaxLength = 10
        Me.txtAliqPerPis.MostrarMensagem = True
        Me.txtAliqPerPis.Name = "txtAliqPerPis"
        Me.txtAliqPerPis.Size = New System.Drawing.Size(96, 20)
        Me.txtAliqPerPis.TabIndex = 2
        Me.txtAliqPerPis.Tag = "OBRIGATORIO"
        Me.txtAliqPerPis.Text = "12,00"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 12)
        Me.Label3.TabIndex = 325
        Me.Label3.Text = "CST PIS"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCstPis
        '
        Me.txtCstPis.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCstPis.BackColor = System.Drawing.Color.White
        Me.txtCstPis.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtCstPis.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCstPis.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCstPis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCstPis.ForeColor = System.Drawing.Color.Navy
        Me.txtCstPis.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtCstPis.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCstPis.Location = New System.Drawing.Point(8, 32)
        Me.txtCstPis.MaxLength = 10
        Me.txtCstPis.MostrarMensagem = True
        Me.txtCstPis.Name = "txtCstPis"
        Me.txtCstPis.ReadOnly = True
        Me.txtCstPis.Size = New System.Drawing.Size(80, 20)
        Me.txtCstPis.TabIndex = 0
        Me.txtCstPis.Tag = "OBRIGATORIO"
        Me.txtCstPis.Text = "12,00"
        '
        'cbTipoCalculoPis
        '
        Me.cbTipoCalculoPis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCalculoPis.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbTipoCalculoPis.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoCalculoPis.Items.AddRange(New Object() {"", "PERCENTUAL", "VALOR"})
        Me.cbTipoCalculoPis.Location = New System.Drawing.Point(104, 32)
        Me.cbTipoCalculoPis.Name = "cbTipoCalculoPis"
        Me.cbTipoCalculoPis.Size = New System.Drawing.Size(104, 20)
        Me.cbTipoCalculoPis.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(104, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 12)
        Me.Label2.TabIndex = 323
        Me.Label2.Text = "Tipo de Cáculo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValorICMS
        '
        Me.lblValorICMS.BackColor = System.Drawing.Color.Transparent
        Me.lblValorICMS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorICMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValorICMS.Location = New System.Drawing.Point(120, 120)
        Me.lblValorICMS.Name = "lblValorICMS"
        Me.lblValorICMS.Size = New System.Drawing.Size(88, 12)
        Me.lblValorICMS.TabIndex = 313
        Me.lblValorICMS.Text = "Valor ICMS"
        Me.lblValorICMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnVenda
        '
        Me.txtUnVenda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnVenda.BackColor = System.Drawing.Color.White
        Me.txtUnVenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtUnVenda.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnVenda.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtUnVenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtUnVenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtUnVenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUnVenda.Location = New System.Drawing.Point(288, 91)
        Me.txtUnVenda.MaxLength = 4
        Me.txtUnVenda.MostrarMensagem = True
        Me.txtUnVenda.Name = "txtUnVenda"
        Me.txtUnVenda.ReadOnly = True
        Me.txtUnVenda.Size = New System.Drawing.Size(48, 20)
        Me.txtUnVenda.TabIndex = 8
        Me.txtUnVenda.TabStop = False
        Me.txtUnVenda.Tag = "OBRIGATORIO"
        Me.txtUnVenda.Text = "UN"
        '
        'lblFator
        '
        Me.lblFator.BackColor = System.Drawing.Color.Transparent
        Me.lblFator.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFator.Location = New System.Drawing.Point(224, 75)
        Me.lblFator.Name = "lblFator"
        Me.lblFator.Size = New System.Drawing.Size(32, 12)
        Me.lblFator.TabIndex = 319
        Me.lblFator.Text = "Fator"
        Me.lblFator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFator
        '
        Me.txtFator.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.BackColor = System.Drawing.Color.White
        Me.txtFator.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtFator.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtFator.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtFator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFator.ForeColor = System.Drawing.Color.Navy
        Me.txtFator.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtFator.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtFator.Location = New System.Drawing.Point(224, 91)
        Me.txtFator.MaxLength = 10
        Me.txtFator.MostrarMensagem = True
        Me.txtFator.Name = "txtFator"
        Me.txtFator.ReadOnly = True
        Me.txtFator.Size = New System.Drawing.Size(48, 20)
        Me.txtFator.TabIndex = 7
        Me.txtFator.Tag = "OBRIGATORIO"
        Me.txtFator.Text = "12"
        '
        'cb_Tributo
        '
        Me.cb_Tributo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_Tributo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cb_Tributo.ForeColor = System.Drawing.Color.Navy
        Me.cb_Tributo.Items.AddRange(New Object() {"", "I", "T", "F", "N"})
        Me.cb_Tributo.Location = New System.Drawing.Point(752, 136)
        Me.cb_Tributo.Name = "cb_Tributo"
        Me.cb_Tributo.Size = New System.Drawing.Size(88, 20)
        Me.cb_Tributo.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(752, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 12)
        Me.Label1.TabIndex = 316
        Me.Label1.Text = "Tributo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cb_CFOP
        '
        Me.cb_CFOP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_CFOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cb_CFOP.ForeColor = System.Drawing.Color.Navy
        Me.cb_CFOP.Location = New System.Drawing.Point(488, 136)
        Me.cb_CFOP.Name = "cb_CFOP"
        Me.cb_CFOP.Size = New System.Drawing.Size(66, 20)
        Me.cb_CFOP.TabIndex = 17
        '
        'lblICMS
        '
        Me.lblICMS.BackColor = System.Drawing.Color.Transparent
        Me.lblICMS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblICMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblICMS.Location = New System.Drawing.Point(656, 176)
        Me.lblICMS.Name = "lblICMS"
        Me.lblICMS.Size = New System.Drawing.Size(64, 12)
        Me.lblICMS.TabIndex = 311
        Me.lblICMS.Text = "ICMS (%)"
        Me.lblICMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtICMS
        '
        Me.txtICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtICMS.BackColor = System.Drawing.Color.White
        Me.txtICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtICMS.Location = New System.Drawing.Point(656, 192)
        Me.txtICMS.MaxLength = 10
        Me.txtICMS.MostrarMensagem = True
        Me.txtICMS.Name = "txtICMS"
        Me.txtICMS.Size = New System.Drawing.Size(83, 20)
        Me.txtICMS.TabIndex = 22
        Me.txtICMS.Tag = "OBRIGATORIO"
        Me.txtICMS.Text = "10,00"
        '
        'txtCodigoReferencia
        '
        Me.txtCodigoReferencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoReferencia.BackColor = System.Drawing.Color.White
        Me.txtCodigoReferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtCodigoReferencia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoReferencia.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCodigoReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoReferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoReferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtCodigoReferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodigoReferencia.Location = New System.Drawing.Point(16, 43)
        Me.txtCodigoReferencia.MaxLength = 50
        Me.txtCodigoReferencia.MostrarMensagem = True
        Me.txtCodigoReferencia.Name = "txtCodigoReferencia"
        Me.txtCodigoReferencia.Size = New System.Drawing.Size(88, 20)
        Me.txtCodigoReferencia.TabIndex = 0
        Me.txtCodigoReferencia.Tag = "OBRIGATORIO"
        Me.txtCodigoReferencia.Text = "9871541255"
        '
        'lblUnCompra
        '
        Me.lblUnCompra.BackColor = System.Drawing.Color.Transparent
        Me.lblUnCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnCompra.Location = New System.Drawing.Point(120, 75)
        Me.lblUnCompra.Name = "lblUnCompra"
        Me.lblUnCompra.Size = New System.Drawing.Size(72, 12)
        Me.lblUnCompra.TabIndex = 301
        Me.lblUnCompra.Text = "Un Compra"
        Me.lblUnCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQtde
        '
        Me.txtQtde.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtde.BackColor = System.Drawing.Color.White
        Me.txtQtde.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtQtde.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQtde.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtQtde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtde.ForeColor = System.Drawing.Color.Navy
        Me.txtQtde.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtQtde.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQtde.Location = New System.Drawing.Point(16, 91)
        Me.txtQtde.MaxLength = 10
        Me.txtQtde.MostrarMensagem = True
        Me.txtQtde.Name = "txtQtde"
        Me.txtQtde.Size = New System.Drawing.Size(88, 20)
        Me.txtQtde.TabIndex = 5
        Me.txtQtde.Tag = "OBRIGATORIO"
        Me.txtQtde.Text = "10"
        '
        'txtValor
        '
        Me.txtValor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor.BackColor = System.Drawing.Color.White
        Me.txtValor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtValor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.ForeColor = System.Drawing.Color.Navy
        Me.txtValor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtValor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValor.Location = New System.Drawing.Point(488, 91)
        Me.txtValor.MaxLength = 10
        Me.txtValor.MostrarMensagem = True
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Size = New System.Drawing.Size(152, 20)
        Me.txtValor.TabIndex = 10
        Me.txtValor.Tag = "OBRIGATORIO"
        Me.txtValor.Text = "120,00"
        '
        'lblNomeProduto
        '
        Me.lblNomeProduto.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeProduto.Location = New System.Drawing.Point(224, 27)
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.Size = New System.Drawing.Size(96, 12)
        Me.lblNomeProduto.TabIndex = 293
        Me.lblNomeProduto.Text = "Nome Produto"
        Me.lblNomeProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQtde
        '
        Me.lblQtde.BackColor = System.Drawing.Color.Transparent
        Me.lblQtde.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtde.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtde.Location = New System.Drawing.Point(16, 75)
        Me.lblQtde.Name = "lblQtde"
        Me.lblQtde.Size = New System.Drawing.Size(56, 12)
        Me.lblQtde.TabIndex = 299
        Me.lblQtde.Text = "Qtde"
        Me.lblQtde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeProduto
        '
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNomeProduto.Location = New System.Drawing.Point(224, 43)
        Me.txtNomeProduto.MaxLength = 100
        Me.txtNomeProduto.MostrarMensagem = True
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.ReadOnly = True
        Me.txtNomeProduto.Size = New System.Drawing.Size(248, 20)
        Me.txtNomeProduto.TabIndex = 2
        Me.txtNomeProduto.TabStop = False
        Me.txtNomeProduto.Tag = "OBRIGATORIO"
        Me.txtNomeProduto.Text = "COCA COLA LATA"
        '
        'lblPrecoUn
        '
        Me.lblPrecoUn.BackColor = System.Drawing.Color.Transparent
        Me.lblPrecoUn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoUn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrecoUn.Location = New System.Drawing.Point(360, 75)
        Me.lblPrecoUn.Name = "lblPrecoUn"
        Me.lblPrecoUn.Size = New System.Drawing.Size(56, 12)
        Me.lblPrecoUn.TabIndex = 303
        Me.lblPrecoUn.Text = "Preco Un"
        Me.lblPrecoUn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrecoUn
        '
        Me.txtPrecoUn.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoUn.BackColor = System.Drawing.Color.White
        Me.txtPrecoUn.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtPrecoUn.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoUn.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtPrecoUn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoUn.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoUn.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtPrecoUn.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPrecoUn.Location = New System.Drawing.Point(352, 91)
        Me.txtPrecoUn.MaxLength = 10
        Me.txtPrecoUn.MostrarMensagem = True
        Me.txtPrecoUn.Name = "txtPrecoUn"
        Me.txtPrecoUn.Size = New System.Drawing.Size(120, 20)
        Me.txtPrecoUn.TabIndex = 9
        Me.txtPrecoUn.Tag = "OBRIGATORIO"
        Me.txtPrecoUn.Text = "15,00"
        '
        'lblCFOP
        '
        Me.lblCFOP.BackColor = System.Drawing.Color.Transparent
        Me.lblCFOP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCFOP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCFOP.Location = New System.Drawing.Point(488, 120)
        Me.lblCFOP.Name = "lblCFOP"
        Me.lblCFOP.Size = New System.Drawing.Size(56, 12)
        Me.lblCFOP.TabIndex = 308
        Me.lblCFOP.Text = "CFOP"
        Me.lblCFOP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodigoProduto.Location = New System.Drawing.Point(120, 43)
        Me.txtCodigoProduto.MaxLength = 14
        Me.txtCodigoProduto.MostrarMensagem = True
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Size = New System.Drawing.Size(88, 20)
        Me.txtCodigoProduto.TabIndex = 1
        Me.txtCodigoProduto.Tag = "OBRIGATORIO"
        '
        'lblSubgrupo
        '
        Me.lblSubgrupo.BackColor = System.Drawing.Color.Transparent
        Me.lblSubgrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubgrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubgrupo.Location = New System.Drawing.Point(680, 27)
        Me.lblSubgrupo.Name = "lblSubgrupo"
        Me.lblSubgrupo.Size = New System.Drawing.Size(56, 12)
        Me.lblSubgrupo.TabIndex = 297
        Me.lblSubgrupo.Text = "Subgrupo"
        Me.lblSubgrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoProduto.Location = New System.Drawing.Point(120, 27)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(88, 16)
        Me.lblCodigoProduto.TabIndex = 291
        Me.lblCodigoProduto.Text = "Código Produto"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnCompra
        '
        Me.txtUnCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnCompra.BackColor = System.Drawing.Color.White
        Me.txtUnCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtUnCompra.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtUnCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtUnCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtUnCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtUnCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUnCompra.Location = New System.Drawing.Point(120, 91)
        Me.txtUnCompra.MaxLength = 4
        Me.txtUnCompra.MostrarMensagem = True
        Me.txtUnCompra.Name = "txtUnCompra"
        Me.txtUnCompra.ReadOnly = True
        Me.txtUnCompra.Size = New System.Drawing.Size(88, 20)
        Me.txtUnCompra.TabIndex = 6
        Me.txtUnCompra.TabStop = False
        Me.txtUnCompra.Tag = "OBRIGATORIO"
        Me.txtUnCompra.Text = "CX"
        '
        'txtGrupo
        '
        Me.txtGrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.BackColor = System.Drawing.Color.White
        Me.txtGrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtGrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtGrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtGrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtGrupo.Location = New System.Drawing.Point(488, 43)
        Me.txtGrupo.MaxLength = 50
        Me.txtGrupo.MostrarMensagem = True
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.ReadOnly = True
        Me.txtGrupo.Size = New System.Drawing.Size(152, 20)
        Me.txtGrupo.TabIndex = 3
        Me.txtGrupo.TabStop = False
        Me.txtGrupo.Tag = "OBRIGATORIO"
        Me.txtGrupo.Text = "BEBIDAS"
        '
        'txtSubgrupo
        '
        Me.txtSubgrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.BackColor = System.Drawing.Color.White
        Me.txtSubgrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtSubgrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtSubgrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtSubgrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtSubgrupo.Location = New System.Drawing.Point(656, 43)
        Me.txtSubgrupo.MaxLength = 50
        Me.txtSubgrupo.MostrarMensagem = True
        Me.txtSubgrupo.Name = "txtSubgrupo"
        Me.txtSubgrupo.ReadOnly = True
        Me.txtSubgrupo.Size = New System.Drawing.Size(184, 20)
        Me.txtSubgrupo.TabIndex = 4
        Me.txtSubgrupo.TabStop = False
        Me.txtSubgrupo.Tag = "OBRIGATORIO"
        Me.txtSubgrupo.Text = "REFRIGERANTES"
        '
        'lblValor
        '
        Me.lblValor.BackColor = System.Drawing.Color.Transparent
        Me.lblValor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValor.Location = New System.Drawing.Point(488, 76)
        Me.lblValor.Name = "lblValor"
        Me.lblValor.Size = New System.Drawing.Size(104, 12)
        Me.lblValor.TabIndex = 305
        Me.lblValor.Text = "Valor Total"
        Me.lblValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoReferencia
        '
        Me.lblCodigoReferencia.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoReferencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoReferencia.Location = New System.Drawing.Point(13, 27)
        Me.lblCodigoReferencia.Name = "lblCodigoReferencia"
        Me.lblCodigoReferencia.Size = New System.Drawing.Size(98, 16)
        Me.lblCodigoReferencia.TabIndex = 289
        Me.lblCodigoReferencia.Text = "Código Referência"
        Me.lblCodigoReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIPI
        '
        Me.lblIPI.BackColor = System.Drawing.Color.Transparent
        Me.lblIPI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIPI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIPI.Location = New System.Drawing.Point(752, 176)
        Me.lblIPI.Name = "lblIPI"
        Me.lblIPI.Size = New System.Drawing.Size(56, 12)
        Me.lblIPI.TabIndex = 313
        Me.lblIPI.Text = "IPI (R$)"
        Me.lblIPI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGrupo
        '
        Me.lblGrupo.BackColor = System.Drawing.Color.Transparent
        Me.lblGrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGrupo.Location = New System.Drawing.Point(488, 27)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(56, 12)
        Me.lblGrupo.TabIndex = 295
        Me.lblGrupo.Text = "Grupo"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIPI
        '
        Me.txtIPI.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIPI.BackColor = System.Drawing.Color.White
        Me.txtIPI.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtIPI.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIPI.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtIPI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIPI.ForeColor = System.Drawing.Color.Navy
        Me.txtIPI.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtIPI.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtIPI.Location = New System.Drawing.Point(752, 193)
        Me.txtIPI.MaxLength = 10
        Me.txtIPI.MostrarMensagem = True
        Me.txtIPI.Name = "txtIPI"
        Me.txtIPI.Size = New System.Drawing.Size(88, 20)
        Me.txtIPI.TabIndex = 23
        Me.txtIPI.Tag = "OBRIGATORIO"
        Me.txtIPI.Text = "12,00"
        '
        'btAdicionar
        '
        Me.btAdicionar.BackColor = System.Drawing.Color.Transparent
        Me.btAdicionar.Image = Nothing
        Me.btAdicionar.Location = New System.Drawing.Point(752, 232)
        Me.btAdicionar.Name = "btAdicionar"
        Me.btAdicionar.Size = New System.Drawing.Size(88, 23)
        Me.btAdicionar.TabIndex = 24
        Me.btAdicionar.Text = "&Adicionar"
        Me.btAdicionar.UseVisualStyleBackColor = False
        '
        'txtAliquotaIPI
        '
        Me.txtAliquotaIPI.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaIPI.BackColor = System.Drawing.Color.White
        Me.txtAliquotaIPI.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtAliquotaIPI.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaIPI.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtAliquotaIPI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliquotaIPI.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaIPI.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtAliquotaIPI.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtAliquotaIPI.Location = New System.Drawing.Point(773, 192)
        Me.txtAliquotaIPI.MaxLength = 10
        Me.txtAliquotaIPI.MostrarMensagem = True
        Me.txtAliquotaIPI.Name = "txtAliquotaIPI"
        Me.txtAliquotaIPI.ReadOnly = True
        Me.txtAliquotaIPI.Size = New System.Drawing.Size(48, 20)
        Me.txtAliquotaIPI.TabIndex = 15
        Me.txtAliquotaIPI.TabStop = False
        Me.txtAliquotaIPI.Tag = "OBRIGATORIO"
        Me.txtAliquotaIPI.Text = "10,00"
        Me.txtAliquotaIPI.Visible = False
        '
        'lblBaseICMS
        '
        Me.lblBaseICMS.BackColor = System.Drawing.Color.Transparent
        Me.lblBaseICMS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseICMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaseICMS.Location = New System.Drawing.Point(16, 120)
        Me.lblBaseICMS.Name = "lblBaseICMS"
        Me.lblBaseICMS.Size = New System.Drawing.Size(128, 12)
        Me.lblBaseICMS.TabIndex = 313
        Me.lblBaseICMS.Text = "Base Cálculo ICMS"
        Me.lblBaseICMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBaseICMS
        '
        Me.txtBaseICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseICMS.BackColor = System.Drawing.Color.White
        Me.txtBaseICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtBaseICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtBaseICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtBaseICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtBaseICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtBaseICMS.Location = New System.Drawing.Point(16, 136)
        Me.txtBaseICMS.MaxLength = 10
        Me.txtBaseICMS.MostrarMensagem = True
        Me.txtBaseICMS.Name = "txtBaseICMS"
        Me.txtBaseICMS.Size = New System.Drawing.Size(88, 20)
        Me.txtBaseICMS.TabIndex = 13
        Me.txtBaseICMS.Tag = "OBRIGATORIO"
        Me.txtBaseICMS.Text = "12,00"
        '
        'txtValorICMS
        '
        Me.txtValorICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMS.BackColor = System.Drawing.Color.White
        Me.txtValorICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtValorICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtValorICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtValorICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtValorICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValorICMS.Location = New System.Drawing.Point(120, 136)
        Me.txtValorICMS.MaxLength = 10
        Me.txtValorICMS.MostrarMensagem = True
        Me.txtValorICMS.Name = "txtValorICMS"
        Me.txtValorICMS.Size = New System.Drawing.Size(88, 20)
        Me.txtValorICMS.TabIndex = 14
        Me.txtValorICMS.Tag = "OBRIGATORIO"
        Me.txtValorICMS.Text = "12,00"
        '
        'txtBaseICMSST
        '
        Me.txtBaseICMSST.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseICMSST.BackColor = System.Drawing.Color.White
        Me.txtBaseICMSST.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtBaseICMSST.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseICMSST.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtBaseICMSST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseICMSST.ForeColor = System.Drawing.Color.Navy
        Me.txtBaseICMSST.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtBaseICMSST.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtBaseICMSST.Location = New System.Drawing.Point(225, 136)
        Me.txtBaseICMSST.MaxLength = 10
        Me.txtBaseICMSST.MostrarMensagem = True
        Me.txtBaseICMSST.Name = "txtBaseICMSST"
        Me.txtBaseICMSST.Size = New System.Drawing.Size(111, 20)
        Me.txtBaseICMSST.TabIndex = 15
        Me.txtBaseICMSST.Tag = "OBRIGATORIO"
        Me.txtBaseICMSST.Text = "12,00"
        '
        'lblBaseICMSST
        '
        Me.lblBaseICMSST.BackColor = System.Drawing.Color.Transparent
        Me.lblBaseICMSST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseICMSST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaseICMSST.Location = New System.Drawing.Point(225, 120)
        Me.lblBaseICMSST.Name = "lblBaseICMSST"
        Me.lblBaseICMSST.Size = New System.Drawing.Size(128, 12)
        Me.lblBaseICMSST.TabIndex = 313
        Me.lblBaseICMSST.Text = "Base Cálc ICMS ST"
        Me.lblBaseICMSST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValorICMSST
        '
        Me.lblValorICMSST.BackColor = System.Drawing.Color.Transparent
        Me.lblValorICMSST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorICMSST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValorICMSST.Location = New System.Drawing.Point(352, 120)
        Me.lblValorICMSST.Name = "lblValorICMSST"
        Me.lblValorICMSST.Size = New System.Drawing.Size(112, 12)
        Me.lblValorICMSST.TabIndex = 313
        Me.lblValorICMSST.Text = "Valor ICMS ST"
        Me.lblValorICMSST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorICMSST
        '
        Me.txtValorICMSST.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMSST.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtValorICMSST.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMSST.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtValorICMSST.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtValorICMSST.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValorICMSST.Location = New System.Drawing.Point(352, 135)
        Me.txtValorICMSST.MostrarMensagem = True
        Me.txtValorICMSST.Name = "txtValorICMSST"
        Me.txtValorICMSST.Size = New System.Drawing.Size(100, 21)
        Me.txtValorICMSST.TabIndex = 320
        '
        'cb_CSOSN
        '
        Me.cb_CSOSN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_CSOSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cb_CSOSN.ForeColor = System.Drawing.Color.Navy
        Me.cb_CSOSN.Location = New System.Drawing.Point(656, 136)
        Me.cb_CSOSN.Name = "cb_CSOSN"
        Me.cb_CSOSN.Size = New System.Drawing.Size(83, 20)
        Me.cb_CSOSN.TabIndex = 19
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(656, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 12)
        Me.Label12.TabIndex = 309
        Me.Label12.Text = "CSOSN"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cb_CST
        '
        Me.cb_CST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_CST.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cb_CST.ForeColor = System.Drawing.Color.Navy
        Me.cb_CST.Location = New System.Drawing.Point(573, 136)
        Me.cb_CST.Name = "cb_CST"
        Me.cb_CST.Size = New System.Drawing.Size(66, 20)
        Me.cb_CST.TabIndex = 18
        '
        'lblCST
        '
        Me.lblCST.BackColor = System.Drawing.Color.Transparent
        Me.lblCST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCST.Location = New System.Drawing.Point(573, 120)
        Me.lblCST.Name = "lblCST"
        Me.lblCST.Size = New System.Drawing.Size(56, 12)
        Me.lblCST.TabIndex = 309
        Me.lblCST.Text = "CST"
        Me.lblCST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbldesconto
        '
        Me.lbldesconto.BackColor = System.Drawing.Color.Transparent
        Me.lbldesconto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldesconto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldesconto.Location = New System.Drawing.Point(752, 75)
        Me.lbldesconto.Name = "lbldesconto"
        Me.lbldesconto.Size = New System.Drawing.Size(56, 12)
        Me.lbldesconto.TabIndex = 305
        Me.lbldesconto.Text = "Desconto"
        Me.lbldesconto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorDesconto
        '
        Me.txtValorDesconto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorDesconto.BackColor = System.Drawing.Color.White
        Me.txtValorDesconto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtValorDesconto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorDesconto.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtValorDesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorDesconto.ForeColor = System.Drawing.Color.Navy
        Me.txtValorDesconto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtValorDesconto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValorDesconto.Location = New System.Drawing.Point(752, 91)
        Me.txtValorDesconto.MaxLength = 10
        Me.txtValorDesconto.MostrarMensagem = True
        Me.txtValorDesconto.Name = "txtValorDesconto"
        Me.txtValorDesconto.Size = New System.Drawing.Size(88, 20)
        Me.txtValorDesconto.TabIndex = 12
        Me.txtValorDesconto.Tag = "OBRIGATORIO"
        Me.txtValorDesconto.Text = "120,00"
        '
        'lblacrescimo
        '
        Me.lblacrescimo.BackColor = System.Drawing.Color.Transparent
        Me.lblacrescimo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblacrescimo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblacrescimo.Location = New System.Drawing.Point(656, 75)
        Me.lblacrescimo.Name = "lblacrescimo"
        Me.lblacrescimo.Size = New System.Drawing.Size(64, 12)
        Me.lblacrescimo.TabIndex = 303
        Me.lblacrescimo.Text = "Acréscimo"
        Me.lblacrescimo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorAcrescimo
        '
        Me.txtValorAcrescimo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorAcrescimo.BackColor = System.Drawing.Color.White
        Me.txtValorAcrescimo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.txtValorAcrescimo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorAcrescimo.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtValorAcrescimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorAcrescimo.ForeColor = System.Drawing.Color.Navy
        Me.txtValorAcrescimo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Percentual
        Me.txtValorAcrescimo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValorAcrescimo.Location = New System.Drawing.Point(656, 91)
        Me.txtValorAcrescimo.MaxLength = 10
        Me.txtValorAcrescimo.MostrarMensagem = True
        Me.txtValorAcrescimo.Name = "txtValorAcrescimo"
        Me.txtValorAcrescimo.Size = New System.Drawing.Size(83, 20)
        Me.txtValorAcrescimo.TabIndex = 11
        Me.txtValorAcrescimo.Tag = "OBRIGATORIO"
        Me.txtValorAcrescimo.Text = "15,00"
        '
        'lblUnVenda
        '
        Me.lblUnVenda.BackColor = System.Drawing.Color.Transparent
        Me.lblUnVenda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnVenda.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnVenda.Location = New System.Drawing.Point(288, 75)
        Me.lblUnVenda.Name = "lblUnVenda"
        Me.lblUnVenda.Size = New System.Drawing.Size(64, 12)
        Me.lblUnVenda.TabIndex = 320
        Me.lblUnVenda.Text = "Un Venda"
        Me.lblUnVenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPlano1
        '
        Me.TxtPlano1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.TxtPlano1.BackColor = System.Drawing.Color.White
        Me.TxtPlano1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.TxtPlano1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.TxtPlano1.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.TxtPlano1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlano1.ForeColor = System.Drawing.Color.Navy
        Me.TxtPlano1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.TxtPlano1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.TxtPlano1.Location = New System.Drawing.Point(776, 16)
        Me.TxtPlano1.MaxLength = 100
        Me.TxtPlano1.MostrarMensagem = True
        Me.TxtPlano1.Name = "TxtPlano1"
        Me.TxtPlano1.ReadOnly = True
        Me.TxtPlano1.Size = New System.Drawing.Size(80, 20)
        Me.TxtPlano1.TabIndex = 2
        Me.TxtPlano1.TabStop = False
        Me.TxtPlano1.Tag = "OBRIGATORIO"
        Me.TxtPlano1.Text = "Plano 1 Invisivel"
        Me.TxtPlano1.Visible = False
        '
        'TxtPlano2
        '
        Me.TxtPlano2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.TxtPlano2.BackColor = System.Drawing.Color.White
        Me.TxtPlano2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Erro
        Me.TxtPlano2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.TxtPlano2.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.TxtPlano2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlano2.ForeColor = System.Drawing.Color.Navy
        Me.TxtPlano2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.TxtPlano2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.TxtPlano2.Location = New System.Drawing.Point(720, 16)
        Me.TxtPlano2.MaxLength = 100
        Me.TxtPlano2.MostrarMensagem = True
        Me.TxtPlano2.Name = "TxtPlano2"
        Me.TxtPlano2.ReadOnly = True
        Me.TxtPlano2.Size = New System.Drawing.Size(88, 20)
        Me.TxtPlano2.TabIndex = 2
        Me.TxtPlano2.TabStop = False
        Me.TxtPlano2.Tag = "OBRIGATORIO"
        Me.TxtPlano2.Text = "Plano 2 Invisivel"
        Me.TxtPlano2.Visible = False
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCardapio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAddProduto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAlterarFator), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimpa)})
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
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuCardapio
        '
        Me.btnMenuCardapio.Caption = "Pesquisar"
        Me.btnMenuCardapio.Id = 22
        Me.btnMenuCardapio.Name = "btnMenuCardapio"
        '
        'btnMenuAddProduto
        '
        Me.btnMenuAddProduto.Caption = "Adicionar"
        Me.btnMenuAddProduto.Id = 24
        Me.btnMenuAddProduto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuAddProduto.Name = "btnMenuAddProduto"
        '
        'btnMenuAlterarFator
        '
        Me.btnMenuAlterarFator.Caption = "Alterar Fator"
        Me.btnMenuAlterarFator.Id = 25
        Me.btnMenuAlterarFator.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuAlterarFator.Name = "btnMenuAlterarFator"
        '
        'btnMenuLimpa
        '
        Me.btnMenuLimpa.Caption = "Apagar"
        Me.btnMenuLimpa.Id = 26
        Me.btnMenuLimpa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuLimpa.Name = "btnMenuLimpa"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PwBtManutencao.Image.png")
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuCardapio, Me.btnMenuAddProduto, Me.btnMenuAlterarFator, Me.btnMenuLimpa})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 27
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(890, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 396)
        Me.barDockControlBottom.Size = New System.Drawing.Size(890, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 359)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(890, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 359)
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodaPe.Location = New System.Drawing.Point(0, 374)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(890, 22)
        Me.lblRodaPe.TabIndex = 492
        Me.lblRodaPe.Text = " F2 - Pesquisa  |  F5 - Adicionar  |  F6 - Alterar Fator  |  F8 - Limpa"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Compras_Seleciona_Produto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(890, 396)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Compras_Seleciona_Produto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Seleciona Produto ::"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
