<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Retorno_Consignado
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Retorno_Consignado))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtDtRetorno = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtObservacao = New Controles.TextoNumerico
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtValorTotal = New Controles.TextoNumerico
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNumeroPedido = New Controles.TextoNumerico
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCliente = New Controles.TextoNumerico
        Me.Label6 = New System.Windows.Forms.Label
        Me.GBoxContaSelecionada = New System.Windows.Forms.GroupBox
        Me.lblHeaderDescricao = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderConsumo = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderQtde = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderProduto = New DevExpress.XtraEditors.LabelControl
        Me.btnHeaderItem = New DevExpress.XtraEditors.LabelControl
        Me.txtQuantidadeRetornada = New Controles.TextoNumerico
        Me.lstProduto = New System.Windows.Forms.ListView
        Me.ColumnStatus = New System.Windows.Forms.ColumnHeader
        Me.ColumnItem = New System.Windows.Forms.ColumnHeader
        Me.ColunaProduto = New System.Windows.Forms.ColumnHeader
        Me.ColunaDescrição = New System.Windows.Forms.ColumnHeader
        Me.ColunaQuantidade = New System.Windows.Forms.ColumnHeader
        Me.ColunaConsumo = New System.Windows.Forms.ColumnHeader
        Me.ColumnRetorno = New System.Windows.Forms.ColumnHeader
        Me.ColumnQtdeRetornada = New System.Windows.Forms.ColumnHeader
        Me.ColumnPreco = New System.Windows.Forms.ColumnHeader
        Me.ColumnDescontoItem = New System.Windows.Forms.ColumnHeader
        Me.ColumnDescontoPedido = New System.Windows.Forms.ColumnHeader
        Me.ColumnPrecoUnitario = New System.Windows.Forms.ColumnHeader
        Me.ColumnRecebido = New System.Windows.Forms.ColumnHeader
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtQuantidade = New Controles.TextoNumerico
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtProduto = New Controles.TextoNumerico
        Me.txtItemPedido = New Controles.TextoNumerico
        Me.Label3 = New System.Windows.Forms.Label
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuConsultar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuEfetivarDevolucao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuOperacoesCancelar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuAnterior = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProximo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl
        Me.ColumnDescontoSocioTorcedor = New System.Windows.Forms.ColumnHeader
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GBoxContaSelecionada.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.GroupBox1)
        Me.PanelControl2.Controls.Add(Me.GBoxContaSelecionada)
        Me.PanelControl2.Location = New System.Drawing.Point(9, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(776, 424)
        Me.PanelControl2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtDtRetorno)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtObservacao)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtValorTotal)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtNumeroPedido)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtCliente)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 112)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Dados do Pedido"
        '
        'txtDtRetorno
        '
        Me.txtDtRetorno.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDtRetorno.Location = New System.Drawing.Point(654, 31)
        Me.txtDtRetorno.Name = "txtDtRetorno"
        Me.txtDtRetorno.Size = New System.Drawing.Size(88, 20)
        Me.txtDtRetorno.TabIndex = 347
        Me.txtDtRetorno.Value = New Date(2012, 10, 31, 11, 46, 16, 0)
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(16, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 12)
        Me.Label9.TabIndex = 211
        Me.Label9.Text = "Observação"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObservacao
        '
        Me.txtObservacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.BackColor = System.Drawing.Color.White
        Me.txtObservacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escura
        Me.txtObservacao.Enabled = False
        Me.txtObservacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.Foco = Controles.TextoNumerico.TipoGotFocus.Limpa
        Me.txtObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormato
        Me.txtObservacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtObservacao.Location = New System.Drawing.Point(16, 80)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.MostrarMensagem = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(728, 20)
        Me.txtObservacao.TabIndex = 210
        Me.txtObservacao.TabStop = False
        Me.txtObservacao.Tag = "OBRIGATORIO"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(656, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 12)
        Me.Label2.TabIndex = 209
        Me.Label2.Text = "Retorno Previsto"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorTotal
        '
        Me.txtValorTotal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorTotal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtValorTotal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escura
        Me.txtValorTotal.Enabled = False
        Me.txtValorTotal.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtValorTotal.Foco = Controles.TextoNumerico.TipoGotFocus.Limpa
        Me.txtValorTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorTotal.ForeColor = System.Drawing.Color.Navy
        Me.txtValorTotal.Formatacao = Controles.TextoNumerico.TipoFormatacao.comoMoeda
        Me.txtValorTotal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValorTotal.Location = New System.Drawing.Point(552, 32)
        Me.txtValorTotal.MaxLength = 13
        Me.txtValorTotal.MostrarMensagem = True
        Me.txtValorTotal.Name = "txtValorTotal"
        Me.txtValorTotal.Size = New System.Drawing.Size(96, 20)
        Me.txtValorTotal.TabIndex = 206
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(552, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 12)
        Me.Label1.TabIndex = 207
        Me.Label1.Text = "Valor Total"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroPedido
        '
        Me.txtNumeroPedido.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroPedido.BackColor = System.Drawing.Color.White
        Me.txtNumeroPedido.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escura
        Me.txtNumeroPedido.Enabled = False
        Me.txtNumeroPedido.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroPedido.Foco = Controles.TextoNumerico.TipoGotFocus.Limpa
        Me.txtNumeroPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroPedido.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroPedido.Formatacao = Controles.TextoNumerico.TipoFormatacao.comoMoeda
        Me.txtNumeroPedido.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNumeroPedido.Location = New System.Drawing.Point(16, 32)
        Me.txtNumeroPedido.MaxLength = 13
        Me.txtNumeroPedido.MostrarMensagem = True
        Me.txtNumeroPedido.Name = "txtNumeroPedido"
        Me.txtNumeroPedido.Size = New System.Drawing.Size(72, 20)
        Me.txtNumeroPedido.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(96, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 12)
        Me.Label5.TabIndex = 205
        Me.Label5.Text = "Cliente"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCliente
        '
        Me.txtCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCliente.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escura
        Me.txtCliente.Enabled = False
        Me.txtCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCliente.Foco = Controles.TextoNumerico.TipoGotFocus.Limpa
        Me.txtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormato
        Me.txtCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCliente.Location = New System.Drawing.Point(96, 32)
        Me.txtCliente.MaxLength = 100
        Me.txtCliente.MostrarMensagem = True
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.ReadOnly = True
        Me.txtCliente.Size = New System.Drawing.Size(448, 20)
        Me.txtCliente.TabIndex = 1
        Me.txtCliente.TabStop = False
        Me.txtCliente.Tag = "OBRIGATORIO"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 12)
        Me.Label6.TabIndex = 204
        Me.Label6.Text = "Nº Pedido"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBoxContaSelecionada
        '
        Me.GBoxContaSelecionada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblHeaderDescricao)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblHeaderConsumo)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblHeaderQtde)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblHeaderProduto)
        Me.GBoxContaSelecionada.Controls.Add(Me.btnHeaderItem)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtQuantidadeRetornada)
        Me.GBoxContaSelecionada.Controls.Add(Me.lstProduto)
        Me.GBoxContaSelecionada.Controls.Add(Me.Label8)
        Me.GBoxContaSelecionada.Controls.Add(Me.Label7)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtQuantidade)
        Me.GBoxContaSelecionada.Controls.Add(Me.Label4)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtProduto)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtItemPedido)
        Me.GBoxContaSelecionada.Controls.Add(Me.Label3)
        Me.GBoxContaSelecionada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBoxContaSelecionada.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxContaSelecionada.Location = New System.Drawing.Point(8, 120)
        Me.GBoxContaSelecionada.Name = "GBoxContaSelecionada"
        Me.GBoxContaSelecionada.Size = New System.Drawing.Size(760, 296)
        Me.GBoxContaSelecionada.TabIndex = 1
        Me.GBoxContaSelecionada.TabStop = False
        Me.GBoxContaSelecionada.Text = "Itens Consignados"
        '
        'lblHeaderDescricao
        '
        Me.lblHeaderDescricao.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderDescricao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderDescricao.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderDescricao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderDescricao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderDescricao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeaderDescricao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderDescricao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderDescricao.Location = New System.Drawing.Point(192, 85)
        Me.lblHeaderDescricao.Name = "lblHeaderDescricao"
        Me.lblHeaderDescricao.Size = New System.Drawing.Size(335, 20)
        Me.lblHeaderDescricao.TabIndex = 518
        Me.lblHeaderDescricao.Text = "Descrição"
        '
        'lblHeaderConsumo
        '
        Me.lblHeaderConsumo.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderConsumo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderConsumo.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderConsumo.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderConsumo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderConsumo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeaderConsumo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderConsumo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderConsumo.Location = New System.Drawing.Point(641, 85)
        Me.lblHeaderConsumo.Name = "lblHeaderConsumo"
        Me.lblHeaderConsumo.Size = New System.Drawing.Size(101, 20)
        Me.lblHeaderConsumo.TabIndex = 517
        Me.lblHeaderConsumo.Text = "Consumo"
        '
        'lblHeaderQtde
        '
        Me.lblHeaderQtde.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderQtde.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderQtde.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderQtde.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderQtde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderQtde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeaderQtde.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderQtde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderQtde.Location = New System.Drawing.Point(527, 85)
        Me.lblHeaderQtde.Name = "lblHeaderQtde"
        Me.lblHeaderQtde.Size = New System.Drawing.Size(114, 20)
        Me.lblHeaderQtde.TabIndex = 516
        Me.lblHeaderQtde.Text = "Quantidade"
        '
        'lblHeaderProduto
        '
        Me.lblHeaderProduto.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderProduto.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderProduto.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderProduto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderProduto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblHeaderProduto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderProduto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderProduto.Location = New System.Drawing.Point(104, 85)
        Me.lblHeaderProduto.Name = "lblHeaderProduto"
        Me.lblHeaderProduto.Size = New System.Drawing.Size(88, 20)
        Me.lblHeaderProduto.TabIndex = 515
        Me.lblHeaderProduto.Text = "Produto"
        '
        'btnHeaderItem
        '
        Me.btnHeaderItem.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnHeaderItem.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnHeaderItem.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnHeaderItem.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnHeaderItem.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnHeaderItem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnHeaderItem.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnHeaderItem.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.btnHeaderItem.Location = New System.Drawing.Point(15, 85)
        Me.btnHeaderItem.Name = "btnHeaderItem"
        Me.btnHeaderItem.Size = New System.Drawing.Size(89, 20)
        Me.btnHeaderItem.TabIndex = 514
        Me.btnHeaderItem.Text = "Item"
        '
        'txtQuantidadeRetornada
        '
        Me.txtQuantidadeRetornada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeRetornada.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeRetornada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escura
        Me.txtQuantidadeRetornada.Enabled = False
        Me.txtQuantidadeRetornada.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQuantidadeRetornada.Foco = Controles.TextoNumerico.TipoGotFocus.Limpa
        Me.txtQuantidadeRetornada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantidadeRetornada.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeRetornada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtQuantidadeRetornada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQuantidadeRetornada.Location = New System.Drawing.Point(648, 40)
        Me.txtQuantidadeRetornada.MaxLength = 0
        Me.txtQuantidadeRetornada.MostrarMensagem = True
        Me.txtQuantidadeRetornada.Name = "txtQuantidadeRetornada"
        Me.txtQuantidadeRetornada.Size = New System.Drawing.Size(96, 20)
        Me.txtQuantidadeRetornada.TabIndex = 470
        '
        'lstProduto
        '
        Me.lstProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstProduto.AutoArrange = False
        Me.lstProduto.BackColor = System.Drawing.Color.LightCyan
        Me.lstProduto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstProduto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnStatus, Me.ColumnItem, Me.ColunaProduto, Me.ColunaDescrição, Me.ColunaQuantidade, Me.ColunaConsumo, Me.ColumnRetorno, Me.ColumnQtdeRetornada, Me.ColumnPreco, Me.ColumnDescontoItem, Me.ColumnDescontoPedido, Me.ColumnPrecoUnitario, Me.ColumnRecebido, Me.ColumnDescontoSocioTorcedor})
        Me.lstProduto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstProduto.FullRowSelect = True
        Me.lstProduto.GridLines = True
        Me.lstProduto.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstProduto.HideSelection = False
        Me.lstProduto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstProduto.LargeImageList = Me.ImageList2
        Me.lstProduto.Location = New System.Drawing.Point(16, 84)
        Me.lstProduto.MultiSelect = False
        Me.lstProduto.Name = "lstProduto"
        Me.lstProduto.Size = New System.Drawing.Size(728, 202)
        Me.lstProduto.SmallImageList = Me.ImageList2
        Me.lstProduto.TabIndex = 468
        Me.lstProduto.UseCompatibleStateImageBehavior = False
        Me.lstProduto.View = System.Windows.Forms.View.Details
        '
        'ColumnStatus
        '
        Me.ColumnStatus.Width = 20
        '
        'ColumnItem
        '
        Me.ColumnItem.Text = "Item"
        Me.ColumnItem.Width = 66
        '
        'ColunaProduto
        '
        Me.ColunaProduto.Text = "Produto"
        Me.ColunaProduto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaProduto.Width = 86
        '
        'ColunaDescrição
        '
        Me.ColunaDescrição.Text = "Descrição"
        Me.ColunaDescrição.Width = 338
        '
        'ColunaQuantidade
        '
        Me.ColunaQuantidade.Text = "Quantidade"
        Me.ColunaQuantidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaQuantidade.Width = 116
        '
        'ColunaConsumo
        '
        Me.ColunaConsumo.Text = "Consumo"
        Me.ColunaConsumo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaConsumo.Width = 100
        '
        'ColumnRetorno
        '
        Me.ColumnRetorno.Text = "Retorno"
        Me.ColumnRetorno.Width = 0
        '
        'ColumnQtdeRetornada
        '
        Me.ColumnQtdeRetornada.Width = 0
        '
        'ColumnPreco
        '
        Me.ColumnPreco.Width = 0
        '
        'ColumnDescontoItem
        '
        Me.ColumnDescontoItem.Width = 0
        '
        'ColumnDescontoPedido
        '
        Me.ColumnDescontoPedido.Width = 0
        '
        'ColumnPrecoUnitario
        '
        Me.ColumnPrecoUnitario.Width = 0
        '
        'ColumnRecebido
        '
        Me.ColumnRecebido.Width = 0
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(648, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 12)
        Me.Label8.TabIndex = 215
        Me.Label8.Text = "Retornado"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(560, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 12)
        Me.Label7.TabIndex = 213
        Me.Label7.Text = "Quantidade"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQuantidade
        '
        Me.txtQuantidade.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidade.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtQuantidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escura
        Me.txtQuantidade.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidade.Foco = Controles.TextoNumerico.TipoGotFocus.Limpa
        Me.txtQuantidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantidade.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormato
        Me.txtQuantidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQuantidade.Location = New System.Drawing.Point(560, 40)
        Me.txtQuantidade.MaxLength = 100
        Me.txtQuantidade.MostrarMensagem = True
        Me.txtQuantidade.Name = "txtQuantidade"
        Me.txtQuantidade.ReadOnly = True
        Me.txtQuantidade.Size = New System.Drawing.Size(80, 20)
        Me.txtQuantidade.TabIndex = 212
        Me.txtQuantidade.TabStop = False
        Me.txtQuantidade.Tag = "OBRIGATORIO"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(56, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 12)
        Me.Label4.TabIndex = 211
        Me.Label4.Text = "Produto"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProduto
        '
        Me.txtProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escura
        Me.txtProduto.Enabled = False
        Me.txtProduto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Limpa
        Me.txtProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormato
        Me.txtProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtProduto.Location = New System.Drawing.Point(56, 40)
        Me.txtProduto.MaxLength = 100
        Me.txtProduto.MostrarMensagem = True
        Me.txtProduto.Name = "txtProduto"
        Me.txtProduto.ReadOnly = True
        Me.txtProduto.Size = New System.Drawing.Size(496, 20)
        Me.txtProduto.TabIndex = 207
        Me.txtProduto.TabStop = False
        Me.txtProduto.Tag = "OBRIGATORIO"
        '
        'txtItemPedido
        '
        Me.txtItemPedido.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtItemPedido.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtItemPedido.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escura
        Me.txtItemPedido.Enabled = False
        Me.txtItemPedido.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtItemPedido.Foco = Controles.TextoNumerico.TipoGotFocus.Limpa
        Me.txtItemPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemPedido.ForeColor = System.Drawing.Color.Navy
        Me.txtItemPedido.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormato
        Me.txtItemPedido.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtItemPedido.Location = New System.Drawing.Point(16, 40)
        Me.txtItemPedido.MaxLength = 100
        Me.txtItemPedido.MostrarMensagem = True
        Me.txtItemPedido.Name = "txtItemPedido"
        Me.txtItemPedido.ReadOnly = True
        Me.txtItemPedido.Size = New System.Drawing.Size(32, 20)
        Me.txtItemPedido.TabIndex = 206
        Me.txtItemPedido.TabStop = False
        Me.txtItemPedido.Tag = "OBRIGATORIO"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 12)
        Me.Label3.TabIndex = 210
        Me.Label3.Text = "Item"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnMenuOperacoes, Me.btnMenuFim, Me.btnMenuEfetivarDevolucao, Me.btnMenuAnterior, Me.btnMenuProximo, Me.btnMenuOperacoesCancelar, Me.btnMenuConsultar})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 28
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit1})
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAnterior), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProximo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 0
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConsultar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEfetivarDevolucao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesCancelar)})
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuConsultar
        '
        Me.btnMenuConsultar.Caption = "Consultar"
        Me.btnMenuConsultar.Id = 27
        Me.btnMenuConsultar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuConsultar.Name = "btnMenuConsultar"
        '
        'btnMenuEfetivarDevolucao
        '
        Me.btnMenuEfetivarDevolucao.Caption = "Efetivar Devolução"
        Me.btnMenuEfetivarDevolucao.Id = 20
        Me.btnMenuEfetivarDevolucao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuEfetivarDevolucao.Name = "btnMenuEfetivarDevolucao"
        '
        'btnMenuOperacoesCancelar
        '
        Me.btnMenuOperacoesCancelar.Caption = "Cancelar"
        Me.btnMenuOperacoesCancelar.Id = 25
        Me.btnMenuOperacoesCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuOperacoesCancelar.Name = "btnMenuOperacoesCancelar"
        '
        'btnMenuAnterior
        '
        Me.btnMenuAnterior.Caption = "&Anterior"
        Me.btnMenuAnterior.Id = 21
        Me.btnMenuAnterior.ImageIndex = 2
        Me.btnMenuAnterior.Name = "btnMenuAnterior"
        Me.btnMenuAnterior.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuProximo
        '
        Me.btnMenuProximo.Caption = "&Próximo"
        Me.btnMenuProximo.Id = 22
        Me.btnMenuProximo.ImageIndex = 3
        Me.btnMenuProximo.Name = "btnMenuProximo"
        Me.btnMenuProximo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuFim
        '
        Me.btnMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnMenuFim.Caption = "&Fim"
        Me.btnMenuFim.Id = 18
        Me.btnMenuFim.ImageIndex = 0
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(794, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 488)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 451)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 451)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PowerButtonAnterior.Image.gif")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonProximo.Image.gif")
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 469)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(794, 19)
        Me.lblRodape.TabIndex = 474
        '
        'ColumnDescontoSocioTorcedor
        '
        Me.ColumnDescontoSocioTorcedor.Width = 0
        '
        'FRM_Retorno_Consignado
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 488)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Retorno_Consignado"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".: Retorno Consignado :."
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GBoxContaSelecionada.ResumeLayout(False)
        Me.GBoxContaSelecionada.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GBoxContaSelecionada As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCliente As Controles.TextoNumerico
    Friend WithEvents txtObservacao As Controles.TextoNumerico
    Friend WithEvents txtValorTotal As Controles.TextoNumerico
    Friend WithEvents txtQuantidade As Controles.TextoNumerico
    Friend WithEvents txtProduto As Controles.TextoNumerico
    Friend WithEvents txtItemPedido As Controles.TextoNumerico
    Friend WithEvents txtNumeroPedido As Controles.TextoNumerico
    Friend WithEvents lstProduto As System.Windows.Forms.ListView
    Friend WithEvents ColumnItem As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColunaProduto As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaDescrição As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaQuantidade As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaConsumo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnRetorno As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtQuantidadeRetornada As Controles.TextoNumerico
    Friend WithEvents ColumnQtdeRetornada As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnPreco As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnDescontoItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnDescontoPedido As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnPrecoUnitario As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnRecebido As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuEfetivarDevolucao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuAnterior As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProximo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuConsultar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblHeaderConsumo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderQtde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderProduto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnHeaderItem As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderDescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDtRetorno As System.Windows.Forms.DateTimePicker
    Friend WithEvents ColumnDescontoSocioTorcedor As System.Windows.Forms.ColumnHeader
End Class
