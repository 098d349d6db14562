Partial Class FRM_Cadastro_Tipo_Nota_CFOP
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Tipo_Nota_CFOP))
        Me.txtOperador = New System.Windows.Forms.Label
        Me.lblOperador = New System.Windows.Forms.Label
        Me.lblTipoNota = New System.Windows.Forms.Label
        Me.panelDataGrid = New System.Windows.Forms.Panel
        Me.cBoxTipoNota = New Stimulsoft.Controls.StiComboBox
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtDataAtualizacao = New System.Windows.Forms.Label
        Me.lblDataAtualizacao = New System.Windows.Forms.Label
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cBoxFinalidadeNFe = New Stimulsoft.Controls.StiComboBox
        Me.lblFinalidadeNFe = New System.Windows.Forms.Label
        Me.cBoxTipoDocumento = New Stimulsoft.Controls.StiComboBox
        Me.txtNaturezaOp = New Controles.TextoNumerico
        Me.lblTipoDocumento = New System.Windows.Forms.Label
        Me.lblNaturezaOp = New System.Windows.Forms.Label
        Me.gNotaFiscalEletronica = New System.Windows.Forms.GroupBox
        Me.rBtnPrecoCusto = New System.Windows.Forms.RadioButton
        Me.rBtnPrecovenda = New System.Windows.Forms.RadioButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
        Me.gTributos = New System.Windows.Forms.GroupBox
        Me.cBoxCFOPTrib = New Stimulsoft.Controls.StiComboBox
        Me.lblCFOP_Tributado = New System.Windows.Forms.Label
        Me.cBoxCFOPServ = New Stimulsoft.Controls.StiComboBox
        Me.chkTributado = New DevExpress.XtraEditors.CheckEdit
        Me.lblCFOP_Servico = New System.Windows.Forms.Label
        Me.cbCSOSN = New Stimulsoft.Controls.StiComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cBoxCFOPSubs = New Stimulsoft.Controls.StiComboBox
        Me.cbCST = New Stimulsoft.Controls.StiComboBox
        Me.lblCFOP_Subst = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.gTributosPISCOFINS = New System.Windows.Forms.GroupBox
        Me.chkTributadoPISCOFINS = New DevExpress.XtraEditors.CheckEdit
        Me.gCofins = New System.Windows.Forms.GroupBox
        Me.txtAliquotaCOFINSValor = New Controles.TextoNumerico
        Me.cbTipoCalculoCOFINS = New Stimulsoft.Controls.StiComboBox
        Me.txtAliquotaCOFINSPer = New Controles.TextoNumerico
        Me.txtCstCOFINS = New Controles.TextoNumerico
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.gPIS = New System.Windows.Forms.GroupBox
        Me.txtAliquotaPISValor = New Controles.TextoNumerico
        Me.cbTipoCalculoPIS = New Stimulsoft.Controls.StiComboBox
        Me.txtAliquotaPISPer = New Controles.TextoNumerico
        Me.txtCstPIS = New Controles.TextoNumerico
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.gInfAdicFisco = New System.Windows.Forms.GroupBox
        Me.txtInfAdicFisco = New Controles.TextoNumerico
        Me.gInfAdic = New System.Windows.Forms.GroupBox
        Me.txtInfAdic = New Controles.TextoNumerico
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Obj_EfetuarCreditoContaClienteChk = New System.Windows.Forms.CheckBox
        Me.Obj_CancelarContasAPagarChk = New System.Windows.Forms.CheckBox
        Me.Obj_RealizarRecebimentoChk = New System.Windows.Forms.CheckBox
        Me.Obj_MovimentarEstoqueChk = New System.Windows.Forms.CheckBox
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroTipoNota = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl
        Me.panelDataGrid.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gNotaFiscalEletronica.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.gTributos.SuspendLayout()
        CType(Me.chkTributado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gTributosPISCOFINS.SuspendLayout()
        CType(Me.chkTributadoPISCOFINS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gCofins.SuspendLayout()
        Me.gPIS.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.gInfAdicFisco.SuspendLayout()
        Me.gInfAdic.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtOperador
        '
        Me.txtOperador.BackColor = System.Drawing.Color.Transparent
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Black
        Me.txtOperador.Location = New System.Drawing.Point(467, 2)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(139, 21)
        Me.txtOperador.TabIndex = 215
        Me.txtOperador.Text = "Operador"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.BackColor = System.Drawing.Color.Transparent
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(410, 2)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 21)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTipoNota
        '
        Me.lblTipoNota.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoNota.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoNota.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipoNota.Location = New System.Drawing.Point(8, 8)
        Me.lblTipoNota.Name = "lblTipoNota"
        Me.lblTipoNota.Size = New System.Drawing.Size(88, 12)
        Me.lblTipoNota.TabIndex = 156
        Me.lblTipoNota.Text = "Tipo de Nota:"
        Me.lblTipoNota.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.cBoxTipoNota)
        Me.panelDataGrid.Controls.Add(Me.TabControl)
        Me.panelDataGrid.Controls.Add(Me.lblTipoNota)
        Me.panelDataGrid.Location = New System.Drawing.Point(10, 41)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(714, 558)
        Me.panelDataGrid.TabIndex = 150
        '
        'cBoxTipoNota
        '
        Me.cBoxTipoNota.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxTipoNota.ForeColor = System.Drawing.Color.Navy
        Me.cBoxTipoNota.Items.AddRange(New Object() {"Venda", "Comodato", "Consignação", "Bonificação"})
        Me.cBoxTipoNota.Location = New System.Drawing.Point(84, 4)
        Me.cBoxTipoNota.Name = "cBoxTipoNota"
        Me.cBoxTipoNota.Size = New System.Drawing.Size(192, 22)
        Me.cBoxTipoNota.TabIndex = 0
        '
        'TabControl
        '
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Location = New System.Drawing.Point(8, 32)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(633, 476)
        Me.TabControl.TabIndex = 230
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.txtOperador)
        Me.TabPage1.Controls.Add(Me.txtDataAtualizacao)
        Me.TabPage1.Controls.Add(Me.lblDataAtualizacao)
        Me.TabPage1.Controls.Add(Me.lblOperador)
        Me.TabPage1.Controls.Add(Me.FlowLayoutPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(625, 450)
        Me.TabPage1.TabIndex = 900
        Me.TabPage1.Text = "Cadastro"
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.BackColor = System.Drawing.Color.Transparent
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Black
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(322, 2)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(80, 21)
        Me.txtDataAtualizacao.TabIndex = 223
        Me.txtDataAtualizacao.Text = "00/00/0000"
        Me.txtDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.BackColor = System.Drawing.Color.Transparent
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(234, 2)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(104, 21)
        Me.lblDataAtualizacao.TabIndex = 222
        Me.lblDataAtualizacao.Text = "Data Atualização:"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox1)
        Me.FlowLayoutPanel1.Controls.Add(Me.gNotaFiscalEletronica)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 26)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(606, 405)
        Me.FlowLayoutPanel1.TabIndex = 402
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cBoxFinalidadeNFe)
        Me.GroupBox1.Controls.Add(Me.lblFinalidadeNFe)
        Me.GroupBox1.Controls.Add(Me.cBoxTipoDocumento)
        Me.GroupBox1.Controls.Add(Me.txtNaturezaOp)
        Me.GroupBox1.Controls.Add(Me.lblTipoDocumento)
        Me.GroupBox1.Controls.Add(Me.lblNaturezaOp)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(599, 153)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dados NFe"
        '
        'cBoxFinalidadeNFe
        '
        Me.cBoxFinalidadeNFe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxFinalidadeNFe.ForeColor = System.Drawing.Color.Navy
        Me.cBoxFinalidadeNFe.Location = New System.Drawing.Point(13, 76)
        Me.cBoxFinalidadeNFe.Name = "cBoxFinalidadeNFe"
        Me.cBoxFinalidadeNFe.Size = New System.Drawing.Size(281, 22)
        Me.cBoxFinalidadeNFe.TabIndex = 230
        '
        'lblFinalidadeNFe
        '
        Me.lblFinalidadeNFe.BackColor = System.Drawing.Color.Transparent
        Me.lblFinalidadeNFe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinalidadeNFe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFinalidadeNFe.Location = New System.Drawing.Point(13, 59)
        Me.lblFinalidadeNFe.Name = "lblFinalidadeNFe"
        Me.lblFinalidadeNFe.Size = New System.Drawing.Size(111, 15)
        Me.lblFinalidadeNFe.TabIndex = 231
        Me.lblFinalidadeNFe.Text = "Finalidade"
        Me.lblFinalidadeNFe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cBoxTipoDocumento
        '
        Me.cBoxTipoDocumento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxTipoDocumento.ForeColor = System.Drawing.Color.Navy
        Me.cBoxTipoDocumento.Location = New System.Drawing.Point(13, 119)
        Me.cBoxTipoDocumento.Name = "cBoxTipoDocumento"
        Me.cBoxTipoDocumento.Size = New System.Drawing.Size(260, 22)
        Me.cBoxTipoDocumento.TabIndex = 2
        Me.cBoxTipoDocumento.Visible = False
        '
        'txtNaturezaOp
        '
        Me.txtNaturezaOp.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNaturezaOp.BackColor = System.Drawing.Color.White
        Me.txtNaturezaOp.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtNaturezaOp.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNaturezaOp.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtNaturezaOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNaturezaOp.ForeColor = System.Drawing.Color.Navy
        Me.txtNaturezaOp.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNaturezaOp.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.letrasemvalor
        Me.txtNaturezaOp.Location = New System.Drawing.Point(13, 34)
        Me.txtNaturezaOp.MaxLength = 60
        Me.txtNaturezaOp.MostrarMensagem = True
        Me.txtNaturezaOp.Multiline = True
        Me.txtNaturezaOp.Name = "txtNaturezaOp"
        Me.txtNaturezaOp.Size = New System.Drawing.Size(550, 22)
        Me.txtNaturezaOp.TabIndex = 1
        Me.txtNaturezaOp.Tag = "OBRIGATORIO"
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoDocumento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipoDocumento.Location = New System.Drawing.Point(13, 101)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(111, 15)
        Me.lblTipoDocumento.TabIndex = 156
        Me.lblTipoDocumento.Text = "Tipo do Documento"
        Me.lblTipoDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTipoDocumento.Visible = False
        '
        'lblNaturezaOp
        '
        Me.lblNaturezaOp.BackColor = System.Drawing.Color.Transparent
        Me.lblNaturezaOp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNaturezaOp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNaturezaOp.Location = New System.Drawing.Point(13, 17)
        Me.lblNaturezaOp.Name = "lblNaturezaOp"
        Me.lblNaturezaOp.Size = New System.Drawing.Size(144, 15)
        Me.lblNaturezaOp.TabIndex = 229
        Me.lblNaturezaOp.Text = "Natureza da Operação"
        Me.lblNaturezaOp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gNotaFiscalEletronica
        '
        Me.gNotaFiscalEletronica.Controls.Add(Me.rBtnPrecoCusto)
        Me.gNotaFiscalEletronica.Controls.Add(Me.rBtnPrecovenda)
        Me.gNotaFiscalEletronica.ForeColor = System.Drawing.Color.Black
        Me.gNotaFiscalEletronica.Location = New System.Drawing.Point(3, 162)
        Me.gNotaFiscalEletronica.Name = "gNotaFiscalEletronica"
        Me.gNotaFiscalEletronica.Size = New System.Drawing.Size(599, 75)
        Me.gNotaFiscalEletronica.TabIndex = 401
        Me.gNotaFiscalEletronica.TabStop = False
        Me.gNotaFiscalEletronica.Text = "Valores dos Produtos"
        Me.gNotaFiscalEletronica.Visible = False
        '
        'rBtnPrecoCusto
        '
        Me.rBtnPrecoCusto.AutoSize = True
        Me.rBtnPrecoCusto.Location = New System.Drawing.Point(16, 43)
        Me.rBtnPrecoCusto.Name = "rBtnPrecoCusto"
        Me.rBtnPrecoCusto.Size = New System.Drawing.Size(96, 17)
        Me.rBtnPrecoCusto.TabIndex = 4
        Me.rBtnPrecoCusto.TabStop = True
        Me.rBtnPrecoCusto.Text = "Preço de custo"
        Me.rBtnPrecoCusto.UseVisualStyleBackColor = True
        '
        'rBtnPrecovenda
        '
        Me.rBtnPrecovenda.AutoSize = True
        Me.rBtnPrecovenda.Location = New System.Drawing.Point(16, 20)
        Me.rBtnPrecovenda.Name = "rBtnPrecovenda"
        Me.rBtnPrecovenda.Size = New System.Drawing.Size(100, 17)
        Me.rBtnPrecovenda.TabIndex = 3
        Me.rBtnPrecovenda.TabStop = True
        Me.rBtnPrecovenda.Text = "Preço de venda"
        Me.rBtnPrecovenda.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.FlowLayoutPanel2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(625, 450)
        Me.TabPage4.TabIndex = 901
        Me.TabPage4.Text = "Tributos"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.gTributos)
        Me.FlowLayoutPanel2.Controls.Add(Me.gTributosPISCOFINS)
        Me.FlowLayoutPanel2.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(6, 6)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(606, 425)
        Me.FlowLayoutPanel2.TabIndex = 403
        '
        'gTributos
        '
        Me.gTributos.Controls.Add(Me.cBoxCFOPTrib)
        Me.gTributos.Controls.Add(Me.lblCFOP_Tributado)
        Me.gTributos.Controls.Add(Me.cBoxCFOPServ)
        Me.gTributos.Controls.Add(Me.chkTributado)
        Me.gTributos.Controls.Add(Me.lblCFOP_Servico)
        Me.gTributos.Controls.Add(Me.cbCSOSN)
        Me.gTributos.Controls.Add(Me.Label2)
        Me.gTributos.Controls.Add(Me.cBoxCFOPSubs)
        Me.gTributos.Controls.Add(Me.cbCST)
        Me.gTributos.Controls.Add(Me.lblCFOP_Subst)
        Me.gTributos.Controls.Add(Me.Label1)
        Me.gTributos.Location = New System.Drawing.Point(3, 3)
        Me.gTributos.Name = "gTributos"
        Me.gTributos.Size = New System.Drawing.Size(599, 161)
        Me.gTributos.TabIndex = 203
        Me.gTributos.TabStop = False
        Me.gTributos.Text = "Tributos ICMS"
        '
        'cBoxCFOPTrib
        '
        Me.cBoxCFOPTrib.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxCFOPTrib.ForeColor = System.Drawing.Color.Navy
        Me.cBoxCFOPTrib.Location = New System.Drawing.Point(174, 38)
        Me.cBoxCFOPTrib.Name = "cBoxCFOPTrib"
        Me.cBoxCFOPTrib.Size = New System.Drawing.Size(392, 22)
        Me.cBoxCFOPTrib.TabIndex = 8
        '
        'lblCFOP_Tributado
        '
        Me.lblCFOP_Tributado.BackColor = System.Drawing.Color.Transparent
        Me.lblCFOP_Tributado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCFOP_Tributado.ForeColor = System.Drawing.Color.Black
        Me.lblCFOP_Tributado.Location = New System.Drawing.Point(171, 19)
        Me.lblCFOP_Tributado.Name = "lblCFOP_Tributado"
        Me.lblCFOP_Tributado.Size = New System.Drawing.Size(112, 21)
        Me.lblCFOP_Tributado.TabIndex = 238
        Me.lblCFOP_Tributado.Text = "CFOP Tributado"
        Me.lblCFOP_Tributado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cBoxCFOPServ
        '
        Me.cBoxCFOPServ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxCFOPServ.ForeColor = System.Drawing.Color.Navy
        Me.cBoxCFOPServ.Location = New System.Drawing.Point(174, 120)
        Me.cBoxCFOPServ.Name = "cBoxCFOPServ"
        Me.cBoxCFOPServ.Size = New System.Drawing.Size(392, 22)
        Me.cBoxCFOPServ.TabIndex = 10
        '
        'chkTributado
        '
        Me.chkTributado.Location = New System.Drawing.Point(16, 20)
        Me.chkTributado.Name = "chkTributado"
        Me.chkTributado.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkTributado.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkTributado.Properties.Appearance.Options.UseBackColor = True
        Me.chkTributado.Properties.Appearance.Options.UseForeColor = True
        Me.chkTributado.Properties.Caption = "Tributado"
        Me.chkTributado.Size = New System.Drawing.Size(74, 19)
        Me.chkTributado.TabIndex = 5
        Me.chkTributado.ToolTip = "Quando selecionado, utiliza impostos do cadastro de produtos"
        '
        'lblCFOP_Servico
        '
        Me.lblCFOP_Servico.AutoSize = True
        Me.lblCFOP_Servico.BackColor = System.Drawing.Color.Transparent
        Me.lblCFOP_Servico.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCFOP_Servico.ForeColor = System.Drawing.Color.Black
        Me.lblCFOP_Servico.Location = New System.Drawing.Point(171, 104)
        Me.lblCFOP_Servico.Name = "lblCFOP_Servico"
        Me.lblCFOP_Servico.Size = New System.Drawing.Size(72, 13)
        Me.lblCFOP_Servico.TabIndex = 229
        Me.lblCFOP_Servico.Text = "CFOP Serviço"
        Me.lblCFOP_Servico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCSOSN
        '
        Me.cbCSOSN.BackColor = System.Drawing.Color.White
        Me.cbCSOSN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCSOSN.ForeColor = System.Drawing.Color.Navy
        Me.cbCSOSN.Items.AddRange(New Object() {"", "102", "103", "300", "400", "500", "900"})
        Me.cbCSOSN.Location = New System.Drawing.Point(99, 38)
        Me.cbCSOSN.MaxLength = 100
        Me.cbCSOSN.Name = "cbCSOSN"
        Me.cbCSOSN.Size = New System.Drawing.Size(56, 22)
        Me.cbCSOSN.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(96, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 237
        Me.Label2.Text = "CSOSN"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cBoxCFOPSubs
        '
        Me.cBoxCFOPSubs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxCFOPSubs.ForeColor = System.Drawing.Color.Navy
        Me.cBoxCFOPSubs.Items.AddRange(New Object() {"Venda", "Comodato", "Consignação", "Bonificação"})
        Me.cBoxCFOPSubs.Location = New System.Drawing.Point(174, 79)
        Me.cBoxCFOPSubs.Name = "cBoxCFOPSubs"
        Me.cBoxCFOPSubs.Size = New System.Drawing.Size(392, 22)
        Me.cBoxCFOPSubs.TabIndex = 9
        '
        'cbCST
        '
        Me.cbCST.BackColor = System.Drawing.Color.White
        Me.cbCST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCST.ForeColor = System.Drawing.Color.Navy
        Me.cbCST.Items.AddRange(New Object() {"", "040", "041", "050", "051", "060", "140", "141", "150", "151", "160", "240", "241", "250", "251", "260", "340", "341", "350", "351", "360", "440", "441", "450", "451", "460", "540", "541", "550", "551", "560", "640", "641", "650", "651", "660", "740", "741", "750", "751", "760"})
        Me.cbCST.Location = New System.Drawing.Point(99, 79)
        Me.cbCST.MaxLength = 100
        Me.cbCST.Name = "cbCST"
        Me.cbCST.Size = New System.Drawing.Size(56, 22)
        Me.cbCST.TabIndex = 7
        '
        'lblCFOP_Subst
        '
        Me.lblCFOP_Subst.BackColor = System.Drawing.Color.Transparent
        Me.lblCFOP_Subst.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCFOP_Subst.ForeColor = System.Drawing.Color.Black
        Me.lblCFOP_Subst.Location = New System.Drawing.Point(171, 59)
        Me.lblCFOP_Subst.Name = "lblCFOP_Subst"
        Me.lblCFOP_Subst.Size = New System.Drawing.Size(104, 21)
        Me.lblCFOP_Subst.TabIndex = 156
        Me.lblCFOP_Subst.Text = "CFOP Substituição"
        Me.lblCFOP_Subst.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(96, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 400
        Me.Label1.Text = "CST"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gTributosPISCOFINS
        '
        Me.gTributosPISCOFINS.Controls.Add(Me.chkTributadoPISCOFINS)
        Me.gTributosPISCOFINS.Controls.Add(Me.gCofins)
        Me.gTributosPISCOFINS.Controls.Add(Me.gPIS)
        Me.gTributosPISCOFINS.Location = New System.Drawing.Point(3, 170)
        Me.gTributosPISCOFINS.Name = "gTributosPISCOFINS"
        Me.gTributosPISCOFINS.Size = New System.Drawing.Size(599, 167)
        Me.gTributosPISCOFINS.TabIndex = 204
        Me.gTributosPISCOFINS.TabStop = False
        Me.gTributosPISCOFINS.Text = "Tributos PIS/COFINS"
        '
        'chkTributadoPISCOFINS
        '
        Me.chkTributadoPISCOFINS.Location = New System.Drawing.Point(16, 20)
        Me.chkTributadoPISCOFINS.Name = "chkTributadoPISCOFINS"
        Me.chkTributadoPISCOFINS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkTributadoPISCOFINS.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkTributadoPISCOFINS.Properties.Appearance.Options.UseBackColor = True
        Me.chkTributadoPISCOFINS.Properties.Appearance.Options.UseForeColor = True
        Me.chkTributadoPISCOFINS.Properties.Caption = "Tributado"
        Me.chkTributadoPISCOFINS.Size = New System.Drawing.Size(74, 19)
        Me.chkTributadoPISCOFINS.TabIndex = 5
        Me.chkTributadoPISCOFINS.ToolTip = "Quando selecionado, utiliza impostos do cadastro de produtos"
        '
        'gCofins
        '
        Me.gCofins.Controls.Add(Me.txtAliquotaCOFINSValor)
        Me.gCofins.Controls.Add(Me.cbTipoCalculoCOFINS)
        Me.gCofins.Controls.Add(Me.txtAliquotaCOFINSPer)
        Me.gCofins.Controls.Add(Me.txtCstCOFINS)
        Me.gCofins.Controls.Add(Me.Label6)
        Me.gCofins.Controls.Add(Me.Label7)
        Me.gCofins.Controls.Add(Me.Label9)
        Me.gCofins.Controls.Add(Me.Label10)
        Me.gCofins.Location = New System.Drawing.Point(99, 82)
        Me.gCofins.Name = "gCofins"
        Me.gCofins.Size = New System.Drawing.Size(487, 63)
        Me.gCofins.TabIndex = 202
        Me.gCofins.TabStop = False
        Me.gCofins.Text = "COFINS"
        '
        'txtAliquotaCOFINSValor
        '
        Me.txtAliquotaCOFINSValor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaCOFINSValor.BackColor = System.Drawing.Color.White
        Me.txtAliquotaCOFINSValor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtAliquotaCOFINSValor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaCOFINSValor.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtAliquotaCOFINSValor.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaCOFINSValor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtAliquotaCOFINSValor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.letrasemvalor
        Me.txtAliquotaCOFINSValor.Location = New System.Drawing.Point(363, 29)
        Me.txtAliquotaCOFINSValor.MaxLength = 10
        Me.txtAliquotaCOFINSValor.MostrarMensagem = True
        Me.txtAliquotaCOFINSValor.Name = "txtAliquotaCOFINSValor"
        Me.txtAliquotaCOFINSValor.Size = New System.Drawing.Size(104, 21)
        Me.txtAliquotaCOFINSValor.TabIndex = 243
        '
        'cbTipoCalculoCOFINS
        '
        Me.cbTipoCalculoCOFINS.BackColor = System.Drawing.Color.White
        Me.cbTipoCalculoCOFINS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCalculoCOFINS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoCalculoCOFINS.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoCalculoCOFINS.Items.AddRange(New Object() {"", "PERCENTUAL", "VALOR"})
        Me.cbTipoCalculoCOFINS.Location = New System.Drawing.Point(129, 29)
        Me.cbTipoCalculoCOFINS.Name = "cbTipoCalculoCOFINS"
        Me.cbTipoCalculoCOFINS.Size = New System.Drawing.Size(104, 21)
        Me.cbTipoCalculoCOFINS.TabIndex = 241
        '
        'txtAliquotaCOFINSPer
        '
        Me.txtAliquotaCOFINSPer.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaCOFINSPer.BackColor = System.Drawing.Color.White
        Me.txtAliquotaCOFINSPer.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtAliquotaCOFINSPer.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaCOFINSPer.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtAliquotaCOFINSPer.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaCOFINSPer.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtAliquotaCOFINSPer.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.letrasemvalor
        Me.txtAliquotaCOFINSPer.Location = New System.Drawing.Point(245, 29)
        Me.txtAliquotaCOFINSPer.MaxLength = 10
        Me.txtAliquotaCOFINSPer.MostrarMensagem = True
        Me.txtAliquotaCOFINSPer.Name = "txtAliquotaCOFINSPer"
        Me.txtAliquotaCOFINSPer.Size = New System.Drawing.Size(104, 21)
        Me.txtAliquotaCOFINSPer.TabIndex = 242
        '
        'txtCstCOFINS
        '
        Me.txtCstCOFINS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCstCOFINS.BackColor = System.Drawing.Color.White
        Me.txtCstCOFINS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtCstCOFINS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCstCOFINS.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtCstCOFINS.ForeColor = System.Drawing.Color.Navy
        Me.txtCstCOFINS.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCstCOFINS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.letrasemvalor
        Me.txtCstCOFINS.Location = New System.Drawing.Point(12, 29)
        Me.txtCstCOFINS.MaxLength = 50
        Me.txtCstCOFINS.MostrarMensagem = True
        Me.txtCstCOFINS.Name = "txtCstCOFINS"
        Me.txtCstCOFINS.ReadOnly = True
        Me.txtCstCOFINS.Size = New System.Drawing.Size(104, 21)
        Me.txtCstCOFINS.TabIndex = 239
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(360, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 238
        Me.Label6.Text = "Alíquota (R$)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(242, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 13)
        Me.Label7.TabIndex = 238
        Me.Label7.Text = "Alíquota (%)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(9, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 237
        Me.Label9.Text = "CST COFINS"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(132, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 237
        Me.Label10.Text = "Tipo de Cálculo"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gPIS
        '
        Me.gPIS.Controls.Add(Me.txtAliquotaPISValor)
        Me.gPIS.Controls.Add(Me.cbTipoCalculoPIS)
        Me.gPIS.Controls.Add(Me.txtAliquotaPISPer)
        Me.gPIS.Controls.Add(Me.txtCstPIS)
        Me.gPIS.Controls.Add(Me.Label5)
        Me.gPIS.Controls.Add(Me.Label4)
        Me.gPIS.Controls.Add(Me.Label3)
        Me.gPIS.Controls.Add(Me.Label8)
        Me.gPIS.Location = New System.Drawing.Point(99, 22)
        Me.gPIS.Name = "gPIS"
        Me.gPIS.Size = New System.Drawing.Size(487, 60)
        Me.gPIS.TabIndex = 202
        Me.gPIS.TabStop = False
        Me.gPIS.Text = "PIS"
        '
        'txtAliquotaPISValor
        '
        Me.txtAliquotaPISValor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaPISValor.BackColor = System.Drawing.Color.White
        Me.txtAliquotaPISValor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtAliquotaPISValor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaPISValor.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtAliquotaPISValor.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaPISValor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtAliquotaPISValor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.letrasemvalor
        Me.txtAliquotaPISValor.Location = New System.Drawing.Point(363, 31)
        Me.txtAliquotaPISValor.MaxLength = 10
        Me.txtAliquotaPISValor.MostrarMensagem = True
        Me.txtAliquotaPISValor.Name = "txtAliquotaPISValor"
        Me.txtAliquotaPISValor.Size = New System.Drawing.Size(104, 21)
        Me.txtAliquotaPISValor.TabIndex = 243
        '
        'cbTipoCalculoPIS
        '
        Me.cbTipoCalculoPIS.BackColor = System.Drawing.Color.White
        Me.cbTipoCalculoPIS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCalculoPIS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoCalculoPIS.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoCalculoPIS.Items.AddRange(New Object() {"", "PERCENTUAL", "VALOR"})
        Me.cbTipoCalculoPIS.Location = New System.Drawing.Point(129, 31)
        Me.cbTipoCalculoPIS.Name = "cbTipoCalculoPIS"
        Me.cbTipoCalculoPIS.Size = New System.Drawing.Size(104, 21)
        Me.cbTipoCalculoPIS.TabIndex = 241
        '
        'txtAliquotaPISPer
        '
        Me.txtAliquotaPISPer.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaPISPer.BackColor = System.Drawing.Color.White
        Me.txtAliquotaPISPer.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtAliquotaPISPer.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaPISPer.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtAliquotaPISPer.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaPISPer.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtAliquotaPISPer.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.letrasemvalor
        Me.txtAliquotaPISPer.Location = New System.Drawing.Point(245, 31)
        Me.txtAliquotaPISPer.MaxLength = 10
        Me.txtAliquotaPISPer.MostrarMensagem = True
        Me.txtAliquotaPISPer.Name = "txtAliquotaPISPer"
        Me.txtAliquotaPISPer.Size = New System.Drawing.Size(104, 21)
        Me.txtAliquotaPISPer.TabIndex = 242
        '
        'txtCstPIS
        '
        Me.txtCstPIS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCstPIS.BackColor = System.Drawing.Color.White
        Me.txtCstPIS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtCstPIS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCstPIS.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtCstPIS.ForeColor = System.Drawing.Color.Navy
        Me.txtCstPIS.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCstPIS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.letrasemvalor
        Me.txtCstPIS.Location = New System.Drawing.Point(12, 31)
        Me.txtCstPIS.MaxLength = 50
        Me.txtCstPIS.MostrarMensagem = True
        Me.txtCstPIS.Name = "txtCstPIS"
        Me.txtCstPIS.ReadOnly = True
        Me.txtCstPIS.Size = New System.Drawing.Size(104, 21)
        Me.txtCstPIS.TabIndex = 239
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(360, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 238
        Me.Label5.Text = "Alíquota (R$)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(242, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 238
        Me.Label4.Text = "Alíquota (%)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(9, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 237
        Me.Label3.Text = "CST PIS"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(132, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 237
        Me.Label8.Text = "Tipo de Cálculo"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.gInfAdicFisco)
        Me.TabPage2.Controls.Add(Me.gInfAdic)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(625, 450)
        Me.TabPage2.TabIndex = 110
        Me.TabPage2.Text = "Informações Adicionais"
        '
        'gInfAdicFisco
        '
        Me.gInfAdicFisco.Controls.Add(Me.txtInfAdicFisco)
        Me.gInfAdicFisco.ForeColor = System.Drawing.Color.Black
        Me.gInfAdicFisco.Location = New System.Drawing.Point(6, 243)
        Me.gInfAdicFisco.Name = "gInfAdicFisco"
        Me.gInfAdicFisco.Size = New System.Drawing.Size(595, 109)
        Me.gInfAdicFisco.TabIndex = 310
        Me.gInfAdicFisco.TabStop = False
        Me.gInfAdicFisco.Text = "Informações Adicionais  de interesse do fisco: "
        '
        'txtInfAdicFisco
        '
        Me.txtInfAdicFisco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtInfAdicFisco.BackColor = System.Drawing.Color.White
        Me.txtInfAdicFisco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtInfAdicFisco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtInfAdicFisco.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtInfAdicFisco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfAdicFisco.ForeColor = System.Drawing.Color.Navy
        Me.txtInfAdicFisco.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtInfAdicFisco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.letracomvalor
        Me.txtInfAdicFisco.Location = New System.Drawing.Point(8, 18)
        Me.txtInfAdicFisco.MaxLength = 1000
        Me.txtInfAdicFisco.MostrarMensagem = True
        Me.txtInfAdicFisco.Multiline = True
        Me.txtInfAdicFisco.Name = "txtInfAdicFisco"
        Me.txtInfAdicFisco.Size = New System.Drawing.Size(578, 80)
        Me.txtInfAdicFisco.TabIndex = 12
        Me.txtInfAdicFisco.Tag = ""
        '
        'gInfAdic
        '
        Me.gInfAdic.Controls.Add(Me.txtInfAdic)
        Me.gInfAdic.ForeColor = System.Drawing.Color.Black
        Me.gInfAdic.Location = New System.Drawing.Point(6, 6)
        Me.gInfAdic.Name = "gInfAdic"
        Me.gInfAdic.Size = New System.Drawing.Size(595, 231)
        Me.gInfAdic.TabIndex = 312
        Me.gInfAdic.TabStop = False
        Me.gInfAdic.Text = "Informações complementares de interesse do contribuinte: "
        '
        'txtInfAdic
        '
        Me.txtInfAdic.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtInfAdic.BackColor = System.Drawing.Color.White
        Me.txtInfAdic.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtInfAdic.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtInfAdic.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtInfAdic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfAdic.ForeColor = System.Drawing.Color.Navy
        Me.txtInfAdic.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtInfAdic.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.letracomvalor
        Me.txtInfAdic.Location = New System.Drawing.Point(8, 18)
        Me.txtInfAdic.MaxLength = 1000
        Me.txtInfAdic.MostrarMensagem = True
        Me.txtInfAdic.Multiline = True
        Me.txtInfAdic.Name = "txtInfAdic"
        Me.txtInfAdic.Size = New System.Drawing.Size(578, 200)
        Me.txtInfAdic.TabIndex = 11
        Me.txtInfAdic.Tag = ""
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.Obj_EfetuarCreditoContaClienteChk)
        Me.TabPage3.Controls.Add(Me.Obj_CancelarContasAPagarChk)
        Me.TabPage3.Controls.Add(Me.Obj_RealizarRecebimentoChk)
        Me.TabPage3.Controls.Add(Me.Obj_MovimentarEstoqueChk)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(625, 450)
        Me.TabPage3.TabIndex = 215
        Me.TabPage3.Text = "Configurações"
        '
        'Obj_EfetuarCreditoContaClienteChk
        '
        Me.Obj_EfetuarCreditoContaClienteChk.AutoSize = True
        Me.Obj_EfetuarCreditoContaClienteChk.Location = New System.Drawing.Point(21, 97)
        Me.Obj_EfetuarCreditoContaClienteChk.Name = "Obj_EfetuarCreditoContaClienteChk"
        Me.Obj_EfetuarCreditoContaClienteChk.Size = New System.Drawing.Size(305, 17)
        Me.Obj_EfetuarCreditoContaClienteChk.TabIndex = 16
        Me.Obj_EfetuarCreditoContaClienteChk.Text = "Efetuar crédito na conta do cliente (devolução de vendas)"
        Me.Obj_EfetuarCreditoContaClienteChk.UseVisualStyleBackColor = True
        Me.Obj_EfetuarCreditoContaClienteChk.Visible = False
        '
        'Obj_CancelarContasAPagarChk
        '
        Me.Obj_CancelarContasAPagarChk.AutoSize = True
        Me.Obj_CancelarContasAPagarChk.Location = New System.Drawing.Point(21, 74)
        Me.Obj_CancelarContasAPagarChk.Name = "Obj_CancelarContasAPagarChk"
        Me.Obj_CancelarContasAPagarChk.Size = New System.Drawing.Size(264, 17)
        Me.Obj_CancelarContasAPagarChk.TabIndex = 15
        Me.Obj_CancelarContasAPagarChk.Text = "Cancelar contas  a pagar (devolução de compras)"
        Me.Obj_CancelarContasAPagarChk.UseVisualStyleBackColor = True
        Me.Obj_CancelarContasAPagarChk.Visible = False
        '
        'Obj_RealizarRecebimentoChk
        '
        Me.Obj_RealizarRecebimentoChk.AutoSize = True
        Me.Obj_RealizarRecebimentoChk.Location = New System.Drawing.Point(21, 51)
        Me.Obj_RealizarRecebimentoChk.Name = "Obj_RealizarRecebimentoChk"
        Me.Obj_RealizarRecebimentoChk.Size = New System.Drawing.Size(217, 17)
        Me.Obj_RealizarRecebimentoChk.TabIndex = 14
        Me.Obj_RealizarRecebimentoChk.Text = "Realizar recebimento (movimenta caixa)"
        Me.Obj_RealizarRecebimentoChk.UseVisualStyleBackColor = True
        '
        'Obj_MovimentarEstoqueChk
        '
        Me.Obj_MovimentarEstoqueChk.AutoSize = True
        Me.Obj_MovimentarEstoqueChk.Location = New System.Drawing.Point(21, 28)
        Me.Obj_MovimentarEstoqueChk.Name = "Obj_MovimentarEstoqueChk"
        Me.Obj_MovimentarEstoqueChk.Size = New System.Drawing.Size(124, 17)
        Me.Obj_MovimentarEstoqueChk.TabIndex = 13
        Me.Obj_MovimentarEstoqueChk.Text = "Movimentar estoque"
        Me.Obj_MovimentarEstoqueChk.UseVisualStyleBackColor = True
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuNovo, Me.btnMenuCancelar, Me.btnMenuGravar, Me.btnMenuCadastroTipoNota})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 32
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
        Me.cboMenuOperacoes.ImageIndex = 2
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroTipoNota)})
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
        'btnMenuCancelar
        '
        Me.btnMenuCancelar.Caption = "Cancelar Operação"
        Me.btnMenuCancelar.Enabled = False
        Me.btnMenuCancelar.Id = 26
        Me.btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuCancelar.Name = "btnMenuCancelar"
        '
        'btnMenuGravar
        '
        Me.btnMenuGravar.Caption = "Gravar Dados na Ficha"
        Me.btnMenuGravar.Id = 27
        Me.btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravar.Name = "btnMenuGravar"
        '
        'btnMenuCadastroTipoNota
        '
        Me.btnMenuCadastroTipoNota.Caption = "Cadastro de Tipo de Nota"
        Me.btnMenuCadastroTipoNota.Id = 31
        Me.btnMenuCadastroTipoNota.Name = "btnMenuCadastroTipoNota"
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(664, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 575)
        Me.barDockControlBottom.Size = New System.Drawing.Size(664, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 538)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(664, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 538)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonProximo.Image.gif")
        Me.imlMenu.Images.SetKeyName(2, "PwBtSQL.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonAnterior.Image.gif")
        '
        'btnMenuNovo
        '
        Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
        Me.btnMenuNovo.Id = 22
        Me.btnMenuNovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuNovo.Name = "btnMenuNovo"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'lblBarraRodape
        '
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 556)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(664, 19)
        Me.lblBarraRodape.TabIndex = 475
        Me.lblBarraRodape.Text = " F4 - Cancelar   |   F5 - Gravar"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Cadastro_Tipo_Nota_CFOP
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(664, 575)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.panelDataGrid)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Tipo_Nota_CFOP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Configurações Tipo Nota ::"
        Me.panelDataGrid.ResumeLayout(False)
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gNotaFiscalEletronica.ResumeLayout(False)
        Me.gNotaFiscalEletronica.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.gTributos.ResumeLayout(False)
        Me.gTributos.PerformLayout()
        CType(Me.chkTributado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gTributosPISCOFINS.ResumeLayout(False)
        CType(Me.chkTributadoPISCOFINS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gCofins.ResumeLayout(False)
        Me.gCofins.PerformLayout()
        Me.gPIS.ResumeLayout(False)
        Me.gPIS.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.gInfAdicFisco.ResumeLayout(False)
        Me.gInfAdicFisco.PerformLayout()
        Me.gInfAdic.ResumeLayout(False)
        Me.gInfAdic.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
