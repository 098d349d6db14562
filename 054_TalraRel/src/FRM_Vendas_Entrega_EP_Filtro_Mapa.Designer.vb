<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Vendas_Entrega_EP_Filtro_Mapa
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Vendas_Entrega_EP_Filtro_Mapa))
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.pnlOpcoes = New System.Windows.Forms.Panel()
        Me.grpFiltro = New System.Windows.Forms.GroupBox()
        Me.lblCampoFiltro = New System.Windows.Forms.Label()
        Me.txtCampoFiltro = New Controles.TextoNumerico()
        Me.grpOpcoes = New System.Windows.Forms.GroupBox()
        Me.rdnTelefonePedido = New System.Windows.Forms.RadioButton()
        Me.rdnCodigoCliente = New System.Windows.Forms.RadioButton()
        Me.rdnNrPedido = New System.Windows.Forms.RadioButton()
        Me.rdnDataPedido = New System.Windows.Forms.RadioButton()
        Me.rdnDataHoraCombinada = New System.Windows.Forms.RadioButton()
        Me.grpPeriodo = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDataInicial = New DevExpress.XtraEditors.DateEdit()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuFiltrar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOpcoes.SuspendLayout()
        Me.grpFiltro.SuspendLayout()
        Me.grpOpcoes.SuspendLayout()
        Me.grpPeriodo.SuspendLayout()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicial.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemCalcEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Tipo Pagamento", "Forma Pagamento", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Cartao", "Cartão", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Center, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Ticket", "Ticket", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Center), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Pagamento", "Código C/T", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.RepositoryItemLookUpEdit1.ShowFooter = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'pnlOpcoes
        '
        Me.pnlOpcoes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlOpcoes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlOpcoes.Controls.Add(Me.grpFiltro)
        Me.pnlOpcoes.Controls.Add(Me.grpOpcoes)
        Me.pnlOpcoes.Controls.Add(Me.grpPeriodo)
        Me.pnlOpcoes.Location = New System.Drawing.Point(8, 48)
        Me.pnlOpcoes.Name = "pnlOpcoes"
        Me.pnlOpcoes.Size = New System.Drawing.Size(504, 304)
        Me.pnlOpcoes.TabIndex = 12
        '
        'grpFiltro
        '
        Me.grpFiltro.Controls.Add(Me.lblCampoFiltro)
        Me.grpFiltro.Controls.Add(Me.txtCampoFiltro)
        Me.grpFiltro.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.grpFiltro.ForeColor = System.Drawing.Color.RoyalBlue
        Me.grpFiltro.Location = New System.Drawing.Point(8, 216)
        Me.grpFiltro.Name = "grpFiltro"
        Me.grpFiltro.Size = New System.Drawing.Size(488, 80)
        Me.grpFiltro.TabIndex = 444
        Me.grpFiltro.TabStop = False
        Me.grpFiltro.Text = "Filtrar por:"
        '
        'lblCampoFiltro
        '
        Me.lblCampoFiltro.AutoSize = True
        Me.lblCampoFiltro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampoFiltro.ForeColor = System.Drawing.Color.Navy
        Me.lblCampoFiltro.Location = New System.Drawing.Point(8, 40)
        Me.lblCampoFiltro.Name = "lblCampoFiltro"
        Me.lblCampoFiltro.Size = New System.Drawing.Size(82, 16)
        Me.lblCampoFiltro.TabIndex = 328
        Me.lblCampoFiltro.Text = "Campo Filtro"
        Me.lblCampoFiltro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCampoFiltro
        '
        Me.txtCampoFiltro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampoFiltro.BackColor = System.Drawing.Color.White
        Me.txtCampoFiltro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCampoFiltro.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCampoFiltro.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCampoFiltro.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampoFiltro.ForeColor = System.Drawing.Color.Navy
        Me.txtCampoFiltro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtCampoFiltro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCampoFiltro.Location = New System.Drawing.Point(128, 36)
        Me.txtCampoFiltro.MaxLength = 8
        Me.txtCampoFiltro.Name = "txtCampoFiltro"
        Me.txtCampoFiltro.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCampoFiltro.Size = New System.Drawing.Size(200, 29)
        Me.txtCampoFiltro.TabIndex = 7
        Me.txtCampoFiltro.Tag = ""
        '
        'grpOpcoes
        '
        Me.grpOpcoes.Controls.Add(Me.rdnTelefonePedido)
        Me.grpOpcoes.Controls.Add(Me.rdnCodigoCliente)
        Me.grpOpcoes.Controls.Add(Me.rdnNrPedido)
        Me.grpOpcoes.Controls.Add(Me.rdnDataPedido)
        Me.grpOpcoes.Controls.Add(Me.rdnDataHoraCombinada)
        Me.grpOpcoes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.grpOpcoes.ForeColor = System.Drawing.Color.RoyalBlue
        Me.grpOpcoes.Location = New System.Drawing.Point(8, 8)
        Me.grpOpcoes.Name = "grpOpcoes"
        Me.grpOpcoes.Size = New System.Drawing.Size(488, 88)
        Me.grpOpcoes.TabIndex = 442
        Me.grpOpcoes.TabStop = False
        Me.grpOpcoes.Text = "Opções"
        '
        'rdnTelefonePedido
        '
        Me.rdnTelefonePedido.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdnTelefonePedido.ForeColor = System.Drawing.Color.Navy
        Me.rdnTelefonePedido.Location = New System.Drawing.Point(400, 32)
        Me.rdnTelefonePedido.Name = "rdnTelefonePedido"
        Me.rdnTelefonePedido.Size = New System.Drawing.Size(80, 36)
        Me.rdnTelefonePedido.TabIndex = 4
        Me.rdnTelefonePedido.Text = "Telefone Pedido"
        '
        'rdnCodigoCliente
        '
        Me.rdnCodigoCliente.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdnCodigoCliente.ForeColor = System.Drawing.Color.Navy
        Me.rdnCodigoCliente.Location = New System.Drawing.Point(320, 32)
        Me.rdnCodigoCliente.Name = "rdnCodigoCliente"
        Me.rdnCodigoCliente.Size = New System.Drawing.Size(76, 40)
        Me.rdnCodigoCliente.TabIndex = 3
        Me.rdnCodigoCliente.Text = "Código Cliente"
        '
        'rdnNrPedido
        '
        Me.rdnNrPedido.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdnNrPedido.ForeColor = System.Drawing.Color.Navy
        Me.rdnNrPedido.Location = New System.Drawing.Point(216, 40)
        Me.rdnNrPedido.Name = "rdnNrPedido"
        Me.rdnNrPedido.Size = New System.Drawing.Size(88, 24)
        Me.rdnNrPedido.TabIndex = 2
        Me.rdnNrPedido.Text = "Nº Pedido"
        '
        'rdnDataPedido
        '
        Me.rdnDataPedido.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdnDataPedido.ForeColor = System.Drawing.Color.Navy
        Me.rdnDataPedido.Location = New System.Drawing.Point(132, 32)
        Me.rdnDataPedido.Name = "rdnDataPedido"
        Me.rdnDataPedido.Size = New System.Drawing.Size(72, 40)
        Me.rdnDataPedido.TabIndex = 1
        Me.rdnDataPedido.Text = "Data Pedido"
        '
        'rdnDataHoraCombinada
        '
        Me.rdnDataHoraCombinada.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdnDataHoraCombinada.ForeColor = System.Drawing.Color.Navy
        Me.rdnDataHoraCombinada.Location = New System.Drawing.Point(16, 32)
        Me.rdnDataHoraCombinada.Name = "rdnDataHoraCombinada"
        Me.rdnDataHoraCombinada.Size = New System.Drawing.Size(112, 32)
        Me.rdnDataHoraCombinada.TabIndex = 0
        Me.rdnDataHoraCombinada.Text = "Data e Hora Combinada"
        '
        'grpPeriodo
        '
        Me.grpPeriodo.Controls.Add(Me.Label6)
        Me.grpPeriodo.Controls.Add(Me.txtDataFim)
        Me.grpPeriodo.Controls.Add(Me.Label5)
        Me.grpPeriodo.Controls.Add(Me.txtDataInicial)
        Me.grpPeriodo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.grpPeriodo.ForeColor = System.Drawing.Color.RoyalBlue
        Me.grpPeriodo.Location = New System.Drawing.Point(8, 112)
        Me.grpPeriodo.Name = "grpPeriodo"
        Me.grpPeriodo.Size = New System.Drawing.Size(488, 96)
        Me.grpPeriodo.TabIndex = 443
        Me.grpPeriodo.TabStop = False
        Me.grpPeriodo.Text = "Periodo"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(256, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(157, 20)
        Me.Label6.TabIndex = 328
        Me.Label6.Text = "Fim"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataFim
        '
        Me.txtDataFim.EditValue = New Date(2011, 9, 20, 0, 0, 0, 0)
        Me.txtDataFim.EnterMoveNextControl = True
        Me.txtDataFim.Location = New System.Drawing.Point(256, 48)
        Me.txtDataFim.Name = "txtDataFim"
        Me.txtDataFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataFim.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataFim.Properties.Appearance.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold)
        Me.txtDataFim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFim.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataFim.Properties.Appearance.Options.UseFont = True
        Me.txtDataFim.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataFim.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataFim.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataFim.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataFim.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataFim.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataFim.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataFim.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataFim.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.txtDataFim.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDataFim.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.txtDataFim.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDataFim.Properties.Mask.BeepOnError = True
        Me.txtDataFim.Properties.Mask.EditMask = "dd/MM/yyyy HH:mm"
        Me.txtDataFim.Properties.ValidateOnEnterKey = True
        Me.txtDataFim.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataFim.Size = New System.Drawing.Size(181, 28)
        Me.txtDataFim.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(11, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(157, 20)
        Me.Label5.TabIndex = 326
        Me.Label5.Text = "Inicio"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataInicial
        '
        Me.txtDataInicial.EditValue = New Date(2011, 9, 20, 0, 0, 0, 0)
        Me.txtDataInicial.EnterMoveNextControl = True
        Me.txtDataInicial.Location = New System.Drawing.Point(11, 48)
        Me.txtDataInicial.Name = "txtDataInicial"
        Me.txtDataInicial.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataInicial.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataInicial.Properties.Appearance.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold)
        Me.txtDataInicial.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataInicial.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataInicial.Properties.Appearance.Options.UseFont = True
        Me.txtDataInicial.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataInicial.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataInicial.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataInicial.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataInicial.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataInicial.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataInicial.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataInicial.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataInicial.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataInicial.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataInicial.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataInicial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataInicial.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataInicial.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.txtDataInicial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDataInicial.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.txtDataInicial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDataInicial.Properties.Mask.BeepOnError = True
        Me.txtDataInicial.Properties.Mask.EditMask = "dd/MM/yyyy HH:mm"
        Me.txtDataInicial.Properties.ValidateOnEnterKey = True
        Me.txtDataInicial.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataInicial.Size = New System.Drawing.Size(181, 28)
        Me.txtDataInicial.TabIndex = 5
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuFiltrar})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 36
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit3})
        Me.bmrMenu.ShowCloseButton = True
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiltrar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuFiltrar
        '
        Me.btnMenuFiltrar.Caption = "Filtrar"
        Me.btnMenuFiltrar.Id = 35
        Me.btnMenuFiltrar.ImageIndex = 1
        Me.btnMenuFiltrar.Name = "btnMenuFiltrar"
        Me.btnMenuFiltrar.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(522, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 375)
        Me.BarDockControl2.Size = New System.Drawing.Size(522, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 338)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(522, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 338)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonFiltrar.Image.png")
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
        '
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 358)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(522, 17)
        Me.lblRodape.TabIndex = 498
        Me.lblRodape.Text = "   F5 - Filtrar  |   F8 - Limpa  |  ENTER - Navegação"
        '
        'FRM_Vendas_Entrega_EP_Filtro_Mapa
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(522, 375)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.pnlOpcoes)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Entrega_EP_Filtro_Mapa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Filtrar Entregas Programadas ::"
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOpcoes.ResumeLayout(False)
        Me.grpFiltro.ResumeLayout(False)
        Me.grpFiltro.PerformLayout()
        Me.grpOpcoes.ResumeLayout(False)
        Me.grpPeriodo.ResumeLayout(False)
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicial.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCampoFiltro As Controles.TextoNumerico
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents pnlOpcoes As System.Windows.Forms.Panel
    Friend WithEvents grpFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents grpOpcoes As System.Windows.Forms.GroupBox
    Friend WithEvents rdnTelefonePedido As System.Windows.Forms.RadioButton
    Friend WithEvents rdnCodigoCliente As System.Windows.Forms.RadioButton
    Friend WithEvents rdnNrPedido As System.Windows.Forms.RadioButton
    Friend WithEvents rdnDataPedido As System.Windows.Forms.RadioButton
    Friend WithEvents rdnDataHoraCombinada As System.Windows.Forms.RadioButton
    Friend WithEvents grpPeriodo As System.Windows.Forms.GroupBox
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuFiltrar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCampoFiltro As System.Windows.Forms.Label
End Class
