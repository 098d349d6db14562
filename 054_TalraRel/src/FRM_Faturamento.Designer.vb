<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Faturamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Faturamento))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaxaEntrega = New DevExpress.XtraEditors.LabelControl()
        Me.txtTaxaEntrega = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.txtDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubtotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubtotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtInputDado = New Controles.TextoNumerico()
        Me.lblExibicao = New DevExpress.XtraEditors.LabelControl()
        Me.lblOperacoes = New DevExpress.XtraEditors.LabelControl()
        Me.lblLogo2NFD = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PControl_Cliente = New DevExpress.XtraEditors.PanelControl()
        Me.lblDtEntrega = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblEstadoPedido = New System.Windows.Forms.Label()
        Me.lblNumPedido = New System.Windows.Forms.Label()
        Me.txtObservacao = New Controles.TextoNumerico()
        Me.txtCidade = New Controles.TextoNumerico()
        Me.txtUF = New Controles.TextoNumerico()
        Me.txtBairro = New Controles.TextoNumerico()
        Me.txtComplemento = New Controles.TextoNumerico()
        Me.txtNumero = New Controles.TextoNumerico()
        Me.txtEndereco = New Controles.TextoNumerico()
        Me.txtNome = New Controles.TextoNumerico()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblIdentificacaoEstado = New System.Windows.Forms.Label()
        Me.lblIdentificadorNumero = New System.Windows.Forms.Label()
        Me.lstItens = New System.Windows.Forms.ListView()
        Me.ColumnStatus = New System.Windows.Forms.ColumnHeader()
        Me.ColumnCodigo = New System.Windows.Forms.ColumnHeader()
        Me.ColunaProduto = New System.Windows.Forms.ColumnHeader()
        Me.ColunaQtde = New System.Windows.Forms.ColumnHeader()
        Me.ColunaTipoNota = New System.Windows.Forms.ColumnHeader()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.timer_Faturamento = New System.Timers.Timer()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuConsultar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVincularIdentificadores = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFaturar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimirContratoComodato = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuDevolucaoComodato = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblBarraNomeProprietario = New DevExpress.XtraEditors.LabelControl()
        Me.txtHora = New DevExpress.XtraEditors.LabelControl()
        Me.txtOperador = New DevExpress.XtraEditors.LabelControl()
        Me.lblOperador = New DevExpress.XtraEditors.LabelControl()
        Me.txtVersaoAtual = New DevExpress.XtraEditors.LabelControl()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PControl_Cliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PControl_Cliente.SuspendLayout()
        CType(Me.timer_Faturamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.lblTotal)
        Me.Panel2.Controls.Add(Me.txtTotal)
        Me.Panel2.Controls.Add(Me.lblTaxaEntrega)
        Me.Panel2.Controls.Add(Me.txtTaxaEntrega)
        Me.Panel2.Controls.Add(Me.lblDesconto)
        Me.Panel2.Controls.Add(Me.txtDesconto)
        Me.Panel2.Controls.Add(Me.lblSubtotal)
        Me.Panel2.Controls.Add(Me.txtSubtotal)
        Me.Panel2.Controls.Add(Me.txtInputDado)
        Me.Panel2.Controls.Add(Me.lblExibicao)
        Me.Panel2.Controls.Add(Me.lblOperacoes)
        Me.Panel2.Controls.Add(Me.lblLogo2NFD)
        Me.Panel2.Location = New System.Drawing.Point(457, 68)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(336, 488)
        Me.Panel2.TabIndex = 392
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.lblTotal.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblTotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotal.Location = New System.Drawing.Point(25, 334)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(104, 48)
        Me.lblTotal.TabIndex = 492
        Me.lblTotal.Text = "Total"
        '
        'txtTotal
        '
        Me.txtTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.txtTotal.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.txtTotal.Appearance.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTotal.Location = New System.Drawing.Point(121, 334)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(192, 48)
        Me.txtTotal.TabIndex = 491
        Me.txtTotal.Text = "0,00"
        '
        'lblTaxaEntrega
        '
        Me.lblTaxaEntrega.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTaxaEntrega.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTaxaEntrega.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        Me.lblTaxaEntrega.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblTaxaEntrega.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTaxaEntrega.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblTaxaEntrega.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblTaxaEntrega.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblTaxaEntrega.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTaxaEntrega.Location = New System.Drawing.Point(25, 254)
        Me.lblTaxaEntrega.Name = "lblTaxaEntrega"
        Me.lblTaxaEntrega.Size = New System.Drawing.Size(120, 35)
        Me.lblTaxaEntrega.TabIndex = 490
        Me.lblTaxaEntrega.Text = "Entrega"
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTaxaEntrega.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTaxaEntrega.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        Me.txtTaxaEntrega.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxaEntrega.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTaxaEntrega.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTaxaEntrega.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTaxaEntrega.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtTaxaEntrega.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(145, 254)
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(168, 35)
        Me.txtTaxaEntrega.TabIndex = 489
        Me.txtTaxaEntrega.Text = "0,00"
        '
        'lblDesconto
        '
        Me.lblDesconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblDesconto.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.lblDesconto.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblDesconto.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblDesconto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblDesconto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblDesconto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDesconto.Location = New System.Drawing.Point(25, 294)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Size = New System.Drawing.Size(123, 35)
        Me.lblDesconto.TabIndex = 488
        Me.lblDesconto.Text = "Desconto"
        '
        'txtDesconto
        '
        Me.txtDesconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtDesconto.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtDesconto.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtDesconto.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDesconto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDesconto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtDesconto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtDesconto.Location = New System.Drawing.Point(145, 294)
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.Size = New System.Drawing.Size(168, 35)
        Me.txtDesconto.TabIndex = 487
        Me.txtDesconto.Text = "0,00"
        '
        'lblSubtotal
        '
        Me.lblSubtotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSubtotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblSubtotal.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.lblSubtotal.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblSubtotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblSubtotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblSubtotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblSubtotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblSubtotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSubtotal.Location = New System.Drawing.Point(25, 214)
        Me.lblSubtotal.Name = "lblSubtotal"
        Me.lblSubtotal.Size = New System.Drawing.Size(120, 35)
        Me.lblSubtotal.TabIndex = 486
        Me.lblSubtotal.Text = "Subtotal"
        '
        'txtSubtotal
        '
        Me.txtSubtotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubtotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSubtotal.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtSubtotal.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtSubtotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtSubtotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtSubtotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubtotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtSubtotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtSubtotal.Location = New System.Drawing.Point(145, 214)
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.Size = New System.Drawing.Size(168, 35)
        Me.txtSubtotal.TabIndex = 485
        Me.txtSubtotal.Text = "0,00"
        '
        'txtInputDado
        '
        Me.txtInputDado.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtInputDado.BackColor = System.Drawing.Color.White
        Me.txtInputDado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtInputDado.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtInputDado.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtInputDado.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputDado.ForeColor = System.Drawing.Color.Navy
        Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiusculo
        Me.txtInputDado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtInputDado.Location = New System.Drawing.Point(20, 53)
        Me.txtInputDado.MostrarMensagem = True
        Me.txtInputDado.Name = "txtInputDado"
        Me.txtInputDado.Size = New System.Drawing.Size(296, 53)
        Me.txtInputDado.TabIndex = 0
        '
        'lblExibicao
        '
        Me.lblExibicao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExibicao.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblExibicao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblExibicao.Appearance.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblExibicao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblExibicao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblExibicao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblExibicao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblExibicao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblExibicao.Location = New System.Drawing.Point(8, 116)
        Me.lblExibicao.Name = "lblExibicao"
        Me.lblExibicao.Size = New System.Drawing.Size(320, 277)
        Me.lblExibicao.TabIndex = 483
        '
        'lblOperacoes
        '
        Me.lblOperacoes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOperacoes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblOperacoes.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.lblOperacoes.Appearance.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblOperacoes.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblOperacoes.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblOperacoes.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblOperacoes.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblOperacoes.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOperacoes.Location = New System.Drawing.Point(8, 10)
        Me.lblOperacoes.Name = "lblOperacoes"
        Me.lblOperacoes.Size = New System.Drawing.Size(320, 106)
        Me.lblOperacoes.TabIndex = 484
        Me.lblOperacoes.Text = "Nº Pedido"
        '
        'lblLogo2NFD
        '
        Me.lblLogo2NFD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLogo2NFD.Appearance.BackColor = System.Drawing.Color.White
        Me.lblLogo2NFD.Appearance.BackColor2 = System.Drawing.Color.White
        Me.lblLogo2NFD.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblLogo2NFD.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblLogo2NFD.Appearance.Image = CType(resources.GetObject("lblLogo2NFD.Appearance.Image"), System.Drawing.Image)
        Me.lblLogo2NFD.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblLogo2NFD.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblLogo2NFD.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblLogo2NFD.Location = New System.Drawing.Point(3, 405)
        Me.lblLogo2NFD.Name = "lblLogo2NFD"
        Me.lblLogo2NFD.Size = New System.Drawing.Size(330, 80)
        Me.lblLogo2NFD.TabIndex = 500
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.PControl_Cliente)
        Me.Panel1.Controls.Add(Me.lstItens)
        Me.Panel1.Location = New System.Drawing.Point(0, 68)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(458, 488)
        Me.Panel1.TabIndex = 393
        '
        'PControl_Cliente
        '
        Me.PControl_Cliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PControl_Cliente.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PControl_Cliente.Appearance.Options.UseBackColor = True
        Me.PControl_Cliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.PControl_Cliente.Controls.Add(Me.lblDtEntrega)
        Me.PControl_Cliente.Controls.Add(Me.Label9)
        Me.PControl_Cliente.Controls.Add(Me.lblEstadoPedido)
        Me.PControl_Cliente.Controls.Add(Me.lblNumPedido)
        Me.PControl_Cliente.Controls.Add(Me.txtObservacao)
        Me.PControl_Cliente.Controls.Add(Me.txtCidade)
        Me.PControl_Cliente.Controls.Add(Me.txtUF)
        Me.PControl_Cliente.Controls.Add(Me.txtBairro)
        Me.PControl_Cliente.Controls.Add(Me.txtComplemento)
        Me.PControl_Cliente.Controls.Add(Me.txtNumero)
        Me.PControl_Cliente.Controls.Add(Me.txtEndereco)
        Me.PControl_Cliente.Controls.Add(Me.txtNome)
        Me.PControl_Cliente.Controls.Add(Me.Label8)
        Me.PControl_Cliente.Controls.Add(Me.Label7)
        Me.PControl_Cliente.Controls.Add(Me.Label6)
        Me.PControl_Cliente.Controls.Add(Me.Label5)
        Me.PControl_Cliente.Controls.Add(Me.Label4)
        Me.PControl_Cliente.Controls.Add(Me.Label3)
        Me.PControl_Cliente.Controls.Add(Me.Label2)
        Me.PControl_Cliente.Controls.Add(Me.Label1)
        Me.PControl_Cliente.Controls.Add(Me.lblIdentificacaoEstado)
        Me.PControl_Cliente.Controls.Add(Me.lblIdentificadorNumero)
        Me.PControl_Cliente.Location = New System.Drawing.Point(8, 8)
        Me.PControl_Cliente.Name = "PControl_Cliente"
        Me.PControl_Cliente.Size = New System.Drawing.Size(442, 280)
        Me.PControl_Cliente.TabIndex = 1
        '
        'lblDtEntrega
        '
        Me.lblDtEntrega.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDtEntrega.AutoSize = True
        Me.lblDtEntrega.BackColor = System.Drawing.Color.Transparent
        Me.lblDtEntrega.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDtEntrega.ForeColor = System.Drawing.Color.Black
        Me.lblDtEntrega.Location = New System.Drawing.Point(212, 45)
        Me.lblDtEntrega.Name = "lblDtEntrega"
        Me.lblDtEntrega.Size = New System.Drawing.Size(89, 19)
        Me.lblDtEntrega.TabIndex = 348
        Me.lblDtEntrega.Text = "12/12/2012"
        Me.lblDtEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(8, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(203, 19)
        Me.Label9.TabIndex = 347
        Me.Label9.Text = "Data Prevista de Entrega:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEstadoPedido
        '
        Me.lblEstadoPedido.AutoSize = True
        Me.lblEstadoPedido.BackColor = System.Drawing.Color.Transparent
        Me.lblEstadoPedido.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstadoPedido.ForeColor = System.Drawing.Color.Black
        Me.lblEstadoPedido.Location = New System.Drawing.Point(188, 79)
        Me.lblEstadoPedido.Name = "lblEstadoPedido"
        Me.lblEstadoPedido.Size = New System.Drawing.Size(63, 19)
        Me.lblEstadoPedido.TabIndex = 346
        Me.lblEstadoPedido.Text = "Estado"
        Me.lblEstadoPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumPedido
        '
        Me.lblNumPedido.AutoSize = True
        Me.lblNumPedido.BackColor = System.Drawing.Color.Transparent
        Me.lblNumPedido.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumPedido.ForeColor = System.Drawing.Color.Black
        Me.lblNumPedido.Location = New System.Drawing.Point(188, 12)
        Me.lblNumPedido.Name = "lblNumPedido"
        Me.lblNumPedido.Size = New System.Drawing.Size(63, 19)
        Me.lblNumPedido.TabIndex = 345
        Me.lblNumPedido.Text = "000000"
        Me.lblNumPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObservacao
        '
        Me.txtObservacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObservacao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtObservacao.BackColor = System.Drawing.Color.White
        Me.txtObservacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtObservacao.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtObservacao.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtObservacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtObservacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtObservacao.Location = New System.Drawing.Point(9, 246)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.MostrarMensagem = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.ReadOnly = True
        Me.txtObservacao.Size = New System.Drawing.Size(418, 20)
        Me.txtObservacao.TabIndex = 344
        Me.txtObservacao.Tag = "OBRIGATORIO"
        '
        'txtCidade
        '
        Me.txtCidade.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCidade.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCidade.BackColor = System.Drawing.Color.White
        Me.txtCidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtCidade.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCidade.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.ForeColor = System.Drawing.Color.Navy
        Me.txtCidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtCidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCidade.Location = New System.Drawing.Point(199, 206)
        Me.txtCidade.MaxLength = 100
        Me.txtCidade.MostrarMensagem = True
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.ReadOnly = True
        Me.txtCidade.Size = New System.Drawing.Size(168, 20)
        Me.txtCidade.TabIndex = 343
        Me.txtCidade.Tag = "OBRIGATORIO"
        '
        'txtUF
        '
        Me.txtUF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUF.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtUF.BackColor = System.Drawing.Color.White
        Me.txtUF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtUF.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtUF.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtUF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUF.ForeColor = System.Drawing.Color.Navy
        Me.txtUF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiusculo
        Me.txtUF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtUF.Location = New System.Drawing.Point(371, 206)
        Me.txtUF.MaxLength = 100
        Me.txtUF.MostrarMensagem = True
        Me.txtUF.Name = "txtUF"
        Me.txtUF.ReadOnly = True
        Me.txtUF.Size = New System.Drawing.Size(56, 20)
        Me.txtUF.TabIndex = 342
        Me.txtUF.Tag = "OBRIGATORIO"
        '
        'txtBairro
        '
        Me.txtBairro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBairro.BackColor = System.Drawing.Color.White
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBairro.Location = New System.Drawing.Point(199, 166)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.MostrarMensagem = True
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.ReadOnly = True
        Me.txtBairro.Size = New System.Drawing.Size(168, 20)
        Me.txtBairro.TabIndex = 341
        Me.txtBairro.Tag = "OBRIGATORIO"
        '
        'txtComplemento
        '
        Me.txtComplemento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtComplemento.BackColor = System.Drawing.Color.White
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtComplemento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtComplemento.Location = New System.Drawing.Point(9, 206)
        Me.txtComplemento.MaxLength = 50
        Me.txtComplemento.MostrarMensagem = True
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.ReadOnly = True
        Me.txtComplemento.Size = New System.Drawing.Size(186, 20)
        Me.txtComplemento.TabIndex = 340
        Me.txtComplemento.Tag = "OBRIGATORIO"
        '
        'txtNumero
        '
        Me.txtNumero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumero.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumero.BackColor = System.Drawing.Color.White
        Me.txtNumero.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtNumero.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumero.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.ForeColor = System.Drawing.Color.Navy
        Me.txtNumero.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiusculo
        Me.txtNumero.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNumero.Location = New System.Drawing.Point(371, 166)
        Me.txtNumero.MaxLength = 100
        Me.txtNumero.MostrarMensagem = True
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.ReadOnly = True
        Me.txtNumero.Size = New System.Drawing.Size(56, 20)
        Me.txtNumero.TabIndex = 339
        Me.txtNumero.Tag = "OBRIGATORIO"
        '
        'txtEndereco
        '
        Me.txtEndereco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtEndereco.BackColor = System.Drawing.Color.White
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtEndereco.Location = New System.Drawing.Point(9, 166)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.ReadOnly = True
        Me.txtEndereco.Size = New System.Drawing.Size(186, 20)
        Me.txtEndereco.TabIndex = 338
        Me.txtEndereco.Tag = "OBRIGATORIO"
        '
        'txtNome
        '
        Me.txtNome.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNome.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome.BackColor = System.Drawing.Color.White
        Me.txtNome.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtNome.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.ForeColor = System.Drawing.Color.Navy
        Me.txtNome.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtNome.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNome.Location = New System.Drawing.Point(9, 127)
        Me.txtNome.MaxLength = 100
        Me.txtNome.MostrarMensagem = True
        Me.txtNome.Name = "txtNome"
        Me.txtNome.ReadOnly = True
        Me.txtNome.Size = New System.Drawing.Size(418, 20)
        Me.txtNome.TabIndex = 337
        Me.txtNome.Tag = "OBRIGATORIO"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(9, 230)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 14)
        Me.Label8.TabIndex = 336
        Me.Label8.Text = "Observacão"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(9, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 14)
        Me.Label7.TabIndex = 335
        Me.Label7.Text = "Endereço"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(371, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 14)
        Me.Label6.TabIndex = 334
        Me.Label6.Text = "Número"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(9, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 14)
        Me.Label5.TabIndex = 333
        Me.Label5.Text = "Complemento"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(199, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 14)
        Me.Label4.TabIndex = 332
        Me.Label4.Text = "Bairro"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(371, 190)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 14)
        Me.Label3.TabIndex = 331
        Me.Label3.Text = "UF"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(199, 190)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 14)
        Me.Label2.TabIndex = 330
        Me.Label2.Text = "Cidade"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(9, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 14)
        Me.Label1.TabIndex = 329
        Me.Label1.Text = "Nome"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdentificacaoEstado
        '
        Me.lblIdentificacaoEstado.AutoSize = True
        Me.lblIdentificacaoEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblIdentificacaoEstado.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdentificacaoEstado.ForeColor = System.Drawing.Color.Navy
        Me.lblIdentificacaoEstado.Location = New System.Drawing.Point(8, 79)
        Me.lblIdentificacaoEstado.Name = "lblIdentificacaoEstado"
        Me.lblIdentificacaoEstado.Size = New System.Drawing.Size(151, 19)
        Me.lblIdentificacaoEstado.TabIndex = 327
        Me.lblIdentificacaoEstado.Text = "Estado do Pedido:"
        Me.lblIdentificacaoEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdentificadorNumero
        '
        Me.lblIdentificadorNumero.AutoSize = True
        Me.lblIdentificadorNumero.BackColor = System.Drawing.Color.Transparent
        Me.lblIdentificadorNumero.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdentificadorNumero.ForeColor = System.Drawing.Color.Navy
        Me.lblIdentificadorNumero.Location = New System.Drawing.Point(8, 12)
        Me.lblIdentificadorNumero.Name = "lblIdentificadorNumero"
        Me.lblIdentificadorNumero.Size = New System.Drawing.Size(115, 19)
        Me.lblIdentificadorNumero.TabIndex = 326
        Me.lblIdentificadorNumero.Text = "Nº do Pedido:"
        Me.lblIdentificadorNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstItens
        '
        Me.lstItens.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstItens.AutoArrange = False
        Me.lstItens.BackColor = System.Drawing.Color.LightCyan
        Me.lstItens.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstItens.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnStatus, Me.ColumnCodigo, Me.ColunaProduto, Me.ColunaQtde, Me.ColunaTipoNota})
        Me.lstItens.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstItens.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstItens.FullRowSelect = True
        Me.lstItens.GridLines = True
        Me.lstItens.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstItens.HideSelection = False
        Me.lstItens.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstItens.LargeImageList = Me.ImageList2
        Me.lstItens.Location = New System.Drawing.Point(8, 294)
        Me.lstItens.MultiSelect = False
        Me.lstItens.Name = "lstItens"
        Me.lstItens.Size = New System.Drawing.Size(442, 186)
        Me.lstItens.SmallImageList = Me.ImageList2
        Me.lstItens.TabIndex = 463
        Me.lstItens.UseCompatibleStateImageBehavior = False
        Me.lstItens.View = System.Windows.Forms.View.Details
        '
        'ColumnStatus
        '
        Me.ColumnStatus.Text = ""
        Me.ColumnStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnStatus.Width = 20
        '
        'ColumnCodigo
        '
        Me.ColumnCodigo.Text = "Código"
        Me.ColumnCodigo.Width = 77
        '
        'ColunaProduto
        '
        Me.ColunaProduto.Text = "Produto"
        Me.ColunaProduto.Width = 415
        '
        'ColunaQtde
        '
        Me.ColunaQtde.Text = "Qtde"
        Me.ColunaQtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColunaQtde.Width = 57
        '
        'ColunaTipoNota
        '
        Me.ColunaTipoNota.Text = "Tipo de Nota"
        Me.ColunaTipoNota.Width = 103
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
        'timer_Faturamento
        '
        Me.timer_Faturamento.Enabled = True
        Me.timer_Faturamento.Interval = 1000.0R
        Me.timer_Faturamento.SynchronizingObject = Me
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnMenuFim, Me.btnMenuOperacoes, Me.btnMenuConsultar, Me.btnMenuImprimir, Me.btnMenuVincularIdentificadores, Me.btnMenuFaturar, Me.btnMenuCancelar, Me.btnMenuImprimirContratoComodato, Me.btnMenuDevolucaoComodato})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 43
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 35
        Me.btnMenuOperacoes.ImageIndex = 0
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConsultar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVincularIdentificadores), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFaturar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimirContratoComodato), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDevolucaoComodato)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuConsultar
        '
        Me.btnMenuConsultar.Caption = "Consultar"
        Me.btnMenuConsultar.Id = 36
        Me.btnMenuConsultar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuConsultar.Name = "btnMenuConsultar"
        '
        'btnMenuImprimir
        '
        Me.btnMenuImprimir.Caption = "Imprimir"
        Me.btnMenuImprimir.Id = 37
        Me.btnMenuImprimir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuImprimir.Name = "btnMenuImprimir"
        '
        'btnMenuVincularIdentificadores
        '
        Me.btnMenuVincularIdentificadores.Caption = "Vincular Identificadores"
        Me.btnMenuVincularIdentificadores.Id = 38
        Me.btnMenuVincularIdentificadores.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuVincularIdentificadores.Name = "btnMenuVincularIdentificadores"
        '
        'btnMenuFaturar
        '
        Me.btnMenuFaturar.Caption = "Faturar"
        Me.btnMenuFaturar.Id = 39
        Me.btnMenuFaturar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuFaturar.Name = "btnMenuFaturar"
        '
        'btnMenuCancelar
        '
        Me.btnMenuCancelar.Caption = "Cancelar"
        Me.btnMenuCancelar.Id = 40
        Me.btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuCancelar.Name = "btnMenuCancelar"
        '
        'btnMenuImprimirContratoComodato
        '
        Me.btnMenuImprimirContratoComodato.Caption = "Imprimir Contrato Comodato"
        Me.btnMenuImprimirContratoComodato.Id = 41
        Me.btnMenuImprimirContratoComodato.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuImprimirContratoComodato.Name = "btnMenuImprimirContratoComodato"
        '
        'btnMenuDevolucaoComodato
        '
        Me.btnMenuDevolucaoComodato.Caption = "Devolução Comodato"
        Me.btnMenuDevolucaoComodato.Id = 42
        Me.btnMenuDevolucaoComodato.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuDevolucaoComodato.Name = "btnMenuDevolucaoComodato"
        '
        'btnMenuFim
        '
        Me.btnMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnMenuFim.Caption = "&Fim"
        Me.btnMenuFim.Id = 18
        Me.btnMenuFim.ImageIndex = 1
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
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 572)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 535)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 535)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "1247.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuImpressos.Image.gif")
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
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'lblBarraNomeProprietario
        '
        Me.lblBarraNomeProprietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBarraNomeProprietario.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraNomeProprietario.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraNomeProprietario.Appearance.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarraNomeProprietario.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraNomeProprietario.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraNomeProprietario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblBarraNomeProprietario.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblBarraNomeProprietario.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraNomeProprietario.Location = New System.Drawing.Point(0, 32)
        Me.lblBarraNomeProprietario.Name = "lblBarraNomeProprietario"
        Me.lblBarraNomeProprietario.Size = New System.Drawing.Size(794, 36)
        Me.lblBarraNomeProprietario.TabIndex = 478
        Me.lblBarraNomeProprietario.Text = "NOME DO PROPRIETÁRIO"
        '
        'txtHora
        '
        Me.txtHora.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHora.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtHora.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtHora.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtHora.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.txtHora.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtHora.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHora.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtHora.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtHora.Location = New System.Drawing.Point(920, 556)
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Size = New System.Drawing.Size(0, 18)
        Me.txtHora.TabIndex = 520
        Me.txtHora.Text = "Hora"
        '
        'txtOperador
        '
        Me.txtOperador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtOperador.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.txtOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtOperador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOperador.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtOperador.Location = New System.Drawing.Point(816, 556)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(0, 18)
        Me.txtOperador.TabIndex = 519
        Me.txtOperador.Text = "USUARIO MASTER"
        '
        'lblOperador
        '
        Me.lblOperador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOperador.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.lblOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblOperador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblOperador.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOperador.Location = New System.Drawing.Point(776, 556)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(0, 18)
        Me.lblOperador.TabIndex = 518
        Me.lblOperador.Text = "Op.:  "
        '
        'txtVersaoAtual
        '
        Me.txtVersaoAtual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVersaoAtual.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVersaoAtual.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtVersaoAtual.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtVersaoAtual.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.txtVersaoAtual.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtVersaoAtual.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtVersaoAtual.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtVersaoAtual.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtVersaoAtual.Location = New System.Drawing.Point(-1, 556)
        Me.txtVersaoAtual.Name = "txtVersaoAtual"
        Me.txtVersaoAtual.Size = New System.Drawing.Size(563, 18)
        Me.txtVersaoAtual.TabIndex = 517
        Me.txtVersaoAtual.Text = "F2 - Consultar  |  F3 - Impr.  |  F4 - Vincular Identificadores  |  F5 - Faturar  |  F6 - Cancelar  |  F7 - Impr. Contrato Comodato  |  F8 - Dev. Comodato"
        '
        'FRM_Faturamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 572)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtHora)
        Me.Controls.Add(Me.txtOperador)
        Me.Controls.Add(Me.lblOperador)
        Me.Controls.Add(Me.txtVersaoAtual)
        Me.Controls.Add(Me.lblBarraNomeProprietario)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Faturamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mister Chef - Faturamento"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PControl_Cliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PControl_Cliente.ResumeLayout(False)
        Me.PControl_Cliente.PerformLayout()
        CType(Me.timer_Faturamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtInputDado As Controles.TextoNumerico
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PControl_Cliente As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblIdentificadorNumero As System.Windows.Forms.Label
    Friend WithEvents lblIdentificacaoEstado As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNome As Controles.TextoNumerico
    Friend WithEvents txtEndereco As Controles.TextoNumerico
    Friend WithEvents txtComplemento As Controles.TextoNumerico
    Friend WithEvents txtNumero As Controles.TextoNumerico
    Friend WithEvents txtBairro As Controles.TextoNumerico
    Friend WithEvents txtUF As Controles.TextoNumerico
    Friend WithEvents txtObservacao As Controles.TextoNumerico
    Friend WithEvents ColumnCodigo As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColunaProduto As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaQtde As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaTipoNota As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtCidade As Controles.TextoNumerico
    Friend WithEvents lblNumPedido As System.Windows.Forms.Label
    Friend WithEvents lblEstadoPedido As System.Windows.Forms.Label
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents lstItens As System.Windows.Forms.ListView
    Friend WithEvents timer_Faturamento As System.Timers.Timer
    Friend WithEvents ColumnStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblDtEntrega As System.Windows.Forms.Label
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuConsultar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVincularIdentificadores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFaturar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimirContratoComodato As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDevolucaoComodato As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblBarraNomeProprietario As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHora As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVersaoAtual As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExibicao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaxaEntrega As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTaxaEntrega As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSubtotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubtotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLogo2NFD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperacoes As DevExpress.XtraEditors.LabelControl
End Class
