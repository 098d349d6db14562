<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Vendas_Entrega_Mapa
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Col_Pedido As System.Windows.Forms.ColumnHeader
    Protected WithEvents Col_Telefone As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Nome As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Endereco As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Hora As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Tempo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Saida As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Hora_Comb As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Entregador As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Cliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Minutos As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Codigo As System.Windows.Forms.ColumnHeader
    Protected WithEvents Col_Produto As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Qtde As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Valor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Obs As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaPedidos As System.Windows.Forms.ListView
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ListaProdutos As System.Windows.Forms.ListView
    Friend WithEvents GboxLegendas As System.Windows.Forms.GroupBox
    Friend WithEvents GBoxPedidos As System.Windows.Forms.GroupBox
    Friend WithEvents GBoxProdutos As System.Windows.Forms.GroupBox
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Timers.Timer
    Friend WithEvents lblTotalEntregas As System.Windows.Forms.Label
    Friend WithEvents txtClienteMapa As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Vendas_Entrega_Mapa))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GBoxProdutos = New System.Windows.Forms.GroupBox()
        Me.txtInformacao = New System.Windows.Forms.TextBox()
        Me.lblHeaderItem = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderQtde = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderObs = New DevExpress.XtraEditors.LabelControl()
        Me.txtClienteMapa = New System.Windows.Forms.TextBox()
        Me.lblHeaderValor = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderProduto = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderCodigo = New DevExpress.XtraEditors.LabelControl()
        Me.ListaProdutos = New System.Windows.Forms.ListView()
        Me.Col_Codigo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Produto = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Qtde = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Valor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Obs = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColunaItem = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GBoxPedidos = New System.Windows.Forms.GroupBox()
        Me.lblHeaderEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderHora = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderSaida = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderTempo = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderEndereco = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderHoraCombinada = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderNome = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderTelefone = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderPedido = New DevExpress.XtraEditors.LabelControl()
        Me.ListaPedidos = New System.Windows.Forms.ListView()
        Me.Col_Pedido = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Telefone = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Nome = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Endereco = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Hora = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Hora_Comb = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Tempo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Saida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Entregador = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Cliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Minutos = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.GboxLegendas = New System.Windows.Forms.GroupBox()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalEntregas = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCodigo = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Timers.Timer()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuOperacoesSeleciona = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuMapaEntregadores = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMapa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        Me.txtHora = New DevExpress.XtraEditors.LabelControl()
        Me.chkEP = New DevExpress.XtraEditors.CheckEdit()
        Me.lblFiltroPesquisa = New System.Windows.Forms.Label()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GBoxProdutos.SuspendLayout()
        Me.GBoxPedidos.SuspendLayout()
        Me.GboxLegendas.SuspendLayout()
        CType(Me.Timer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GBoxProdutos)
        Me.PanelControl2.Controls.Add(Me.GBoxPedidos)
        Me.PanelControl2.Controls.Add(Me.GboxLegendas)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 39)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(776, 504)
        Me.PanelControl2.TabIndex = 0
        '
        'GBoxProdutos
        '
        Me.GBoxProdutos.Controls.Add(Me.txtInformacao)
        Me.GBoxProdutos.Controls.Add(Me.lblHeaderItem)
        Me.GBoxProdutos.Controls.Add(Me.lblHeaderQtde)
        Me.GBoxProdutos.Controls.Add(Me.lblHeaderObs)
        Me.GBoxProdutos.Controls.Add(Me.txtClienteMapa)
        Me.GBoxProdutos.Controls.Add(Me.lblHeaderValor)
        Me.GBoxProdutos.Controls.Add(Me.lblHeaderProduto)
        Me.GBoxProdutos.Controls.Add(Me.lblHeaderCodigo)
        Me.GBoxProdutos.Controls.Add(Me.ListaProdutos)
        Me.GBoxProdutos.Location = New System.Drawing.Point(14, 262)
        Me.GBoxProdutos.Name = "GBoxProdutos"
        Me.GBoxProdutos.Size = New System.Drawing.Size(748, 150)
        Me.GBoxProdutos.TabIndex = 435
        Me.GBoxProdutos.TabStop = False
        '
        'txtInformacao
        '
        Me.txtInformacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInformacao.ForeColor = System.Drawing.Color.Navy
        Me.txtInformacao.Location = New System.Drawing.Point(1, 106)
        Me.txtInformacao.Multiline = True
        Me.txtInformacao.Name = "txtInformacao"
        Me.txtInformacao.Size = New System.Drawing.Size(745, 38)
        Me.txtInformacao.TabIndex = 439
        Me.txtInformacao.Visible = False
        '
        'lblHeaderItem
        '
        Me.lblHeaderItem.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderItem.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderItem.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderItem.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderItem.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderItem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblHeaderItem.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderItem.Location = New System.Drawing.Point(673, 7)
        Me.lblHeaderItem.Name = "lblHeaderItem"
        Me.lblHeaderItem.Size = New System.Drawing.Size(73, 21)
        Me.lblHeaderItem.TabIndex = 438
        Me.lblHeaderItem.Text = "It."
        '
        'lblHeaderQtde
        '
        Me.lblHeaderQtde.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderQtde.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderQtde.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderQtde.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderQtde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderQtde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeaderQtde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderQtde.Location = New System.Drawing.Point(343, 7)
        Me.lblHeaderQtde.Name = "lblHeaderQtde"
        Me.lblHeaderQtde.Size = New System.Drawing.Size(90, 21)
        Me.lblHeaderQtde.TabIndex = 438
        Me.lblHeaderQtde.Text = "Qtde"
        '
        'lblHeaderObs
        '
        Me.lblHeaderObs.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderObs.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderObs.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderObs.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderObs.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderObs.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderObs.Location = New System.Drawing.Point(518, 7)
        Me.lblHeaderObs.Name = "lblHeaderObs"
        Me.lblHeaderObs.Size = New System.Drawing.Size(155, 21)
        Me.lblHeaderObs.TabIndex = 437
        Me.lblHeaderObs.Text = "Obs."
        '
        'txtClienteMapa
        '
        Me.txtClienteMapa.Location = New System.Drawing.Point(8, 17)
        Me.txtClienteMapa.Name = "txtClienteMapa"
        Me.txtClienteMapa.Size = New System.Drawing.Size(100, 21)
        Me.txtClienteMapa.TabIndex = 407
        Me.txtClienteMapa.Text = "txtClienteMapa"
        Me.txtClienteMapa.Visible = False
        '
        'lblHeaderValor
        '
        Me.lblHeaderValor.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderValor.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderValor.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderValor.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderValor.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderValor.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeaderValor.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderValor.Location = New System.Drawing.Point(433, 7)
        Me.lblHeaderValor.Name = "lblHeaderValor"
        Me.lblHeaderValor.Size = New System.Drawing.Size(85, 21)
        Me.lblHeaderValor.TabIndex = 436
        Me.lblHeaderValor.Text = "Valor"
        '
        'lblHeaderProduto
        '
        Me.lblHeaderProduto.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderProduto.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderProduto.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderProduto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderProduto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderProduto.Location = New System.Drawing.Point(109, 7)
        Me.lblHeaderProduto.Name = "lblHeaderProduto"
        Me.lblHeaderProduto.Size = New System.Drawing.Size(234, 21)
        Me.lblHeaderProduto.TabIndex = 437
        Me.lblHeaderProduto.Text = "Produto"
        '
        'lblHeaderCodigo
        '
        Me.lblHeaderCodigo.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderCodigo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderCodigo.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderCodigo.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderCodigo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderCodigo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderCodigo.Location = New System.Drawing.Point(1, 7)
        Me.lblHeaderCodigo.Name = "lblHeaderCodigo"
        Me.lblHeaderCodigo.Size = New System.Drawing.Size(108, 21)
        Me.lblHeaderCodigo.TabIndex = 436
        Me.lblHeaderCodigo.Text = "Código"
        '
        'ListaProdutos
        '
        Me.ListaProdutos.BackColor = System.Drawing.Color.LightCyan
        Me.ListaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaProdutos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_Codigo, Me.Col_Produto, Me.Col_Qtde, Me.Col_Valor, Me.Col_Obs, Me.ColunaItem})
        Me.ListaProdutos.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaProdutos.ForeColor = System.Drawing.Color.Navy
        Me.ListaProdutos.FullRowSelect = True
        Me.ListaProdutos.GridLines = True
        Me.ListaProdutos.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListaProdutos.HideSelection = False
        Me.ListaProdutos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaProdutos.Location = New System.Drawing.Point(1, 8)
        Me.ListaProdutos.MultiSelect = False
        Me.ListaProdutos.Name = "ListaProdutos"
        Me.ListaProdutos.Size = New System.Drawing.Size(745, 92)
        Me.ListaProdutos.TabIndex = 392
        Me.ListaProdutos.UseCompatibleStateImageBehavior = False
        Me.ListaProdutos.View = System.Windows.Forms.View.Details
        '
        'Col_Codigo
        '
        Me.Col_Codigo.Text = "Código"
        Me.Col_Codigo.Width = 108
        '
        'Col_Produto
        '
        Me.Col_Produto.Text = "Produto"
        Me.Col_Produto.Width = 234
        '
        'Col_Qtde
        '
        Me.Col_Qtde.Text = "Qtde"
        Me.Col_Qtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Qtde.Width = 90
        '
        'Col_Valor
        '
        Me.Col_Valor.Text = "Valor"
        Me.Col_Valor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Valor.Width = 85
        '
        'Col_Obs
        '
        Me.Col_Obs.Text = "Observação"
        Me.Col_Obs.Width = 155
        '
        'ColunaItem
        '
        Me.ColunaItem.Text = "It."
        Me.ColunaItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaItem.Width = 55
        '
        'GBoxPedidos
        '
        Me.GBoxPedidos.Controls.Add(Me.lblHeaderEntregador)
        Me.GBoxPedidos.Controls.Add(Me.lblHeaderHora)
        Me.GBoxPedidos.Controls.Add(Me.lblHeaderSaida)
        Me.GBoxPedidos.Controls.Add(Me.lblHeaderTempo)
        Me.GBoxPedidos.Controls.Add(Me.lblHeaderEndereco)
        Me.GBoxPedidos.Controls.Add(Me.lblHeaderHoraCombinada)
        Me.GBoxPedidos.Controls.Add(Me.lblHeaderNome)
        Me.GBoxPedidos.Controls.Add(Me.lblHeaderTelefone)
        Me.GBoxPedidos.Controls.Add(Me.lblHeaderPedido)
        Me.GBoxPedidos.Controls.Add(Me.ListaPedidos)
        Me.GBoxPedidos.Location = New System.Drawing.Point(14, 8)
        Me.GBoxPedidos.Name = "GBoxPedidos"
        Me.GBoxPedidos.Size = New System.Drawing.Size(748, 248)
        Me.GBoxPedidos.TabIndex = 434
        Me.GBoxPedidos.TabStop = False
        '
        'lblHeaderEntregador
        '
        Me.lblHeaderEntregador.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderEntregador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderEntregador.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderEntregador.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderEntregador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderEntregador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblHeaderEntregador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderEntregador.Location = New System.Drawing.Point(640, 7)
        Me.lblHeaderEntregador.Name = "lblHeaderEntregador"
        Me.lblHeaderEntregador.Size = New System.Drawing.Size(106, 21)
        Me.lblHeaderEntregador.TabIndex = 436
        Me.lblHeaderEntregador.Text = "Entregador"
        '
        'lblHeaderHora
        '
        Me.lblHeaderHora.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderHora.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderHora.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderHora.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderHora.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderHora.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblHeaderHora.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderHora.Location = New System.Drawing.Point(392, 7)
        Me.lblHeaderHora.Name = "lblHeaderHora"
        Me.lblHeaderHora.Size = New System.Drawing.Size(47, 21)
        Me.lblHeaderHora.TabIndex = 440
        Me.lblHeaderHora.Text = "Hora"
        '
        'lblHeaderSaida
        '
        Me.lblHeaderSaida.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderSaida.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderSaida.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderSaida.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderSaida.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderSaida.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblHeaderSaida.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderSaida.Location = New System.Drawing.Point(580, 7)
        Me.lblHeaderSaida.Name = "lblHeaderSaida"
        Me.lblHeaderSaida.Size = New System.Drawing.Size(60, 21)
        Me.lblHeaderSaida.TabIndex = 438
        Me.lblHeaderSaida.Text = "Saída"
        '
        'lblHeaderTempo
        '
        Me.lblHeaderTempo.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderTempo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderTempo.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderTempo.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderTempo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderTempo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblHeaderTempo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderTempo.Location = New System.Drawing.Point(522, 7)
        Me.lblHeaderTempo.Name = "lblHeaderTempo"
        Me.lblHeaderTempo.Size = New System.Drawing.Size(58, 21)
        Me.lblHeaderTempo.TabIndex = 437
        Me.lblHeaderTempo.Text = "Tempo"
        '
        'lblHeaderEndereco
        '
        Me.lblHeaderEndereco.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderEndereco.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderEndereco.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderEndereco.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderEndereco.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderEndereco.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderEndereco.Location = New System.Drawing.Point(268, 7)
        Me.lblHeaderEndereco.Name = "lblHeaderEndereco"
        Me.lblHeaderEndereco.Size = New System.Drawing.Size(124, 21)
        Me.lblHeaderEndereco.TabIndex = 439
        Me.lblHeaderEndereco.Text = "Endereço"
        '
        'lblHeaderHoraCombinada
        '
        Me.lblHeaderHoraCombinada.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderHoraCombinada.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderHoraCombinada.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderHoraCombinada.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderHoraCombinada.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderHoraCombinada.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblHeaderHoraCombinada.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderHoraCombinada.Location = New System.Drawing.Point(439, 7)
        Me.lblHeaderHoraCombinada.Name = "lblHeaderHoraCombinada"
        Me.lblHeaderHoraCombinada.Size = New System.Drawing.Size(83, 21)
        Me.lblHeaderHoraCombinada.TabIndex = 436
        Me.lblHeaderHoraCombinada.Text = "Hora Comb."
        '
        'lblHeaderNome
        '
        Me.lblHeaderNome.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderNome.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderNome.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderNome.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderNome.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderNome.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderNome.Location = New System.Drawing.Point(142, 7)
        Me.lblHeaderNome.Name = "lblHeaderNome"
        Me.lblHeaderNome.Size = New System.Drawing.Size(126, 21)
        Me.lblHeaderNome.TabIndex = 438
        Me.lblHeaderNome.Text = "Nome"
        '
        'lblHeaderTelefone
        '
        Me.lblHeaderTelefone.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderTelefone.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderTelefone.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderTelefone.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderTelefone.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderTelefone.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderTelefone.Location = New System.Drawing.Point(66, 7)
        Me.lblHeaderTelefone.Name = "lblHeaderTelefone"
        Me.lblHeaderTelefone.Size = New System.Drawing.Size(76, 21)
        Me.lblHeaderTelefone.TabIndex = 437
        Me.lblHeaderTelefone.Text = "Telefone"
        '
        'lblHeaderPedido
        '
        Me.lblHeaderPedido.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderPedido.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderPedido.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderPedido.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderPedido.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderPedido.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderPedido.Location = New System.Drawing.Point(1, 7)
        Me.lblHeaderPedido.Name = "lblHeaderPedido"
        Me.lblHeaderPedido.Size = New System.Drawing.Size(65, 21)
        Me.lblHeaderPedido.TabIndex = 436
        Me.lblHeaderPedido.Text = "Pedido"
        '
        'ListaPedidos
        '
        Me.ListaPedidos.BackColor = System.Drawing.Color.LightCyan
        Me.ListaPedidos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaPedidos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_Pedido, Me.Col_Telefone, Me.Col_Nome, Me.Col_Endereco, Me.Col_Hora, Me.Col_Hora_Comb, Me.Col_Tempo, Me.Col_Saida, Me.Col_Entregador, Me.Col_Cliente, Me.Col_Minutos})
        Me.ListaPedidos.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaPedidos.ForeColor = System.Drawing.Color.RoyalBlue
        Me.ListaPedidos.FullRowSelect = True
        Me.ListaPedidos.GridLines = True
        Me.ListaPedidos.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListaPedidos.HideSelection = False
        Me.ListaPedidos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaPedidos.LargeImageList = Me.ImageList2
        Me.ListaPedidos.Location = New System.Drawing.Point(1, 8)
        Me.ListaPedidos.MultiSelect = False
        Me.ListaPedidos.Name = "ListaPedidos"
        Me.ListaPedidos.Size = New System.Drawing.Size(745, 238)
        Me.ListaPedidos.SmallImageList = Me.ImageList2
        Me.ListaPedidos.TabIndex = 392
        Me.ListaPedidos.UseCompatibleStateImageBehavior = False
        Me.ListaPedidos.View = System.Windows.Forms.View.Details
        '
        'Col_Pedido
        '
        Me.Col_Pedido.Text = "Pedido"
        Me.Col_Pedido.Width = 65
        '
        'Col_Telefone
        '
        Me.Col_Telefone.Text = "Telefone"
        Me.Col_Telefone.Width = 76
        '
        'Col_Nome
        '
        Me.Col_Nome.Text = "Nome"
        Me.Col_Nome.Width = 126
        '
        'Col_Endereco
        '
        Me.Col_Endereco.Text = "Endereço"
        Me.Col_Endereco.Width = 124
        '
        'Col_Hora
        '
        Me.Col_Hora.Text = "Hora"
        Me.Col_Hora.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Hora.Width = 47
        '
        'Col_Hora_Comb
        '
        Me.Col_Hora_Comb.Text = "Hora Comb."
        Me.Col_Hora_Comb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Hora_Comb.Width = 82
        '
        'Col_Tempo
        '
        Me.Col_Tempo.Text = "Tempo"
        Me.Col_Tempo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Tempo.Width = 58
        '
        'Col_Saida
        '
        Me.Col_Saida.Text = "Saída"
        Me.Col_Saida.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Col_Entregador
        '
        Me.Col_Entregador.Text = "Entregador"
        Me.Col_Entregador.Width = 92
        '
        'Col_Cliente
        '
        Me.Col_Cliente.Text = "Cliente"
        Me.Col_Cliente.Width = 0
        '
        'Col_Minutos
        '
        Me.Col_Minutos.Text = "Minutos"
        Me.Col_Minutos.Width = 0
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
        'GboxLegendas
        '
        Me.GboxLegendas.Controls.Add(Me.LabelControl9)
        Me.GboxLegendas.Controls.Add(Me.LabelControl8)
        Me.GboxLegendas.Controls.Add(Me.LabelControl7)
        Me.GboxLegendas.Controls.Add(Me.LabelControl5)
        Me.GboxLegendas.Controls.Add(Me.LabelControl3)
        Me.GboxLegendas.Controls.Add(Me.lblTotalEntregas)
        Me.GboxLegendas.Controls.Add(Me.Label4)
        Me.GboxLegendas.Controls.Add(Me.Label3)
        Me.GboxLegendas.Controls.Add(Me.Label2)
        Me.GboxLegendas.Controls.Add(Me.Label1)
        Me.GboxLegendas.Controls.Add(Me.lblCodigo)
        Me.GboxLegendas.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GboxLegendas.Location = New System.Drawing.Point(14, 421)
        Me.GboxLegendas.Name = "GboxLegendas"
        Me.GboxLegendas.Size = New System.Drawing.Size(748, 72)
        Me.GboxLegendas.TabIndex = 0
        Me.GboxLegendas.TabStop = False
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl9.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.LabelControl9.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl9.Appearance.ImageIndex = 5
        Me.LabelControl9.Appearance.ImageList = Me.ImageList2
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.LabelControl9.Location = New System.Drawing.Point(528, 17)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(32, 18)
        Me.LabelControl9.TabIndex = 425
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl8.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.LabelControl8.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl8.Appearance.ImageIndex = 1
        Me.LabelControl8.Appearance.ImageList = Me.ImageList2
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl8.Location = New System.Drawing.Point(288, 43)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(32, 18)
        Me.LabelControl8.TabIndex = 424
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Red
        Me.LabelControl7.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl7.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl7.Location = New System.Drawing.Point(288, 17)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(32, 18)
        Me.LabelControl7.TabIndex = 423
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl5.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl5.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl5.Location = New System.Drawing.Point(24, 43)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(32, 18)
        Me.LabelControl5.TabIndex = 422
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.RoyalBlue
        Me.LabelControl3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.Location = New System.Drawing.Point(24, 17)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(32, 18)
        Me.LabelControl3.TabIndex = 421
        '
        'lblTotalEntregas
        '
        Me.lblTotalEntregas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTotalEntregas.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalEntregas.Location = New System.Drawing.Point(528, 42)
        Me.lblTotalEntregas.Name = "lblTotalEntregas"
        Me.lblTotalEntregas.Size = New System.Drawing.Size(200, 23)
        Me.lblTotalEntregas.TabIndex = 411
        Me.lblTotalEntregas.Text = "Total de Entregas: 30"
        Me.lblTotalEntregas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(328, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 20)
        Me.Label4.TabIndex = 410
        Me.Label4.Text = "Entregador Saiu"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(568, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 409
        Me.Label3.Text = "Retirada Balcão"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(328, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 20)
        Me.Label2.TabIndex = 408
        Me.Label2.Text = "Hora Combinada"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(64, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 20)
        Me.Label1.TabIndex = 407
        Me.Label1.Text = "Próximo a Hora Combinada"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigo
        '
        Me.lblCodigo.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigo.ForeColor = System.Drawing.Color.Navy
        Me.lblCodigo.Location = New System.Drawing.Point(64, 16)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(96, 20)
        Me.lblCodigo.TabIndex = 406
        Me.lblCodigo.Text = "Pedido Comum"
        Me.lblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Interval = 30000
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000.0R
        Me.Timer2.SynchronizingObject = Me
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PbMapa.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonMenuItem4.SidebarImage.jpg")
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuOperacoes, Me.btnMenuOperacoesSeleciona, Me.btnMenuMapaEntregadores, Me.btnMapa})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 40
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMapa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 23
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesSeleciona), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMapaEntregadores)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuOperacoesSeleciona
        '
        Me.btnMenuOperacoesSeleciona.Caption = "Selecionar"
        Me.btnMenuOperacoesSeleciona.Id = 24
        Me.btnMenuOperacoesSeleciona.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuOperacoesSeleciona.Name = "btnMenuOperacoesSeleciona"
        Me.btnMenuOperacoesSeleciona.ShortcutKeyDisplayString = "F2"
        '
        'btnMenuMapaEntregadores
        '
        Me.btnMenuMapaEntregadores.Caption = "Retorno de Entregadores"
        Me.btnMenuMapaEntregadores.Id = 38
        Me.btnMenuMapaEntregadores.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuMapaEntregadores.Name = "btnMenuMapaEntregadores"
        '
        'btnMapa
        '
        Me.btnMapa.Caption = "&Mapa"
        Me.btnMapa.Id = 39
        Me.btnMapa.ImageIndex = 2
        Me.btnMapa.Name = "btnMapa"
        Me.btnMapa.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.BarDockControl1.Size = New System.Drawing.Size(794, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 568)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 531)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 531)
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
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
        'lblRodape
        '
        Me.lblRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Location = New System.Drawing.Point(0, 551)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(712, 17)
        Me.lblRodape.TabIndex = 443
        Me.lblRodape.Text = "F2 - Seleciona Pedido  |  F3 - Mapa de Retorno de Entregadores | F10 - Mapa Goog" & _
            "le"
        '
        'txtHora
        '
        Me.txtHora.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHora.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.txtHora.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtHora.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtHora.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtHora.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtHora.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHora.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtHora.Location = New System.Drawing.Point(706, 551)
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Size = New System.Drawing.Size(88, 17)
        Me.txtHora.TabIndex = 444
        Me.txtHora.Text = "Hora"
        '
        'chkEP
        '
        Me.chkEP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkEP.Location = New System.Drawing.Point(511, 8)
        Me.chkEP.Name = "chkEP"
        Me.chkEP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEP.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEP.Properties.Appearance.Options.UseFont = True
        Me.chkEP.Properties.Appearance.Options.UseForeColor = True
        Me.chkEP.Properties.Caption = "Filtrar Entrega Programada"
        Me.chkEP.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkEP.Size = New System.Drawing.Size(184, 22)
        Me.chkEP.TabIndex = 449
        Me.chkEP.Visible = False
        '
        'lblFiltroPesquisa
        '
        Me.lblFiltroPesquisa.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblFiltroPesquisa.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFiltroPesquisa.ForeColor = System.Drawing.Color.Red
        Me.lblFiltroPesquisa.Location = New System.Drawing.Point(194, 8)
        Me.lblFiltroPesquisa.Name = "lblFiltroPesquisa"
        Me.lblFiltroPesquisa.Size = New System.Drawing.Size(297, 22)
        Me.lblFiltroPesquisa.TabIndex = 440
        Me.lblFiltroPesquisa.Text = "xxxxxxxxxxxxxxxxxxxxx"
        Me.lblFiltroPesquisa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFiltroPesquisa.Visible = False
        '
        'FRM_Vendas_Entrega_Mapa
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblFiltroPesquisa)
        Me.Controls.Add(Me.chkEP)
        Me.Controls.Add(Me.txtHora)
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
        Me.Name = "FRM_Vendas_Entrega_Mapa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Mapa de Entregas ::"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GBoxProdutos.ResumeLayout(False)
        Me.GBoxProdutos.PerformLayout()
        Me.GBoxPedidos.ResumeLayout(False)
        Me.GboxLegendas.ResumeLayout(False)
        CType(Me.Timer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesSeleciona As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMapaEntregadores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMapa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblHeaderHora As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderEndereco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderNome As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderTelefone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderPedido As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderSaida As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderTempo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderHoraCombinada As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderQtde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderProduto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderCodigo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderItem As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderObs As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderValor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderEntregador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHora As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkEP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtInformacao As System.Windows.Forms.TextBox
    Friend WithEvents lblFiltroPesquisa As System.Windows.Forms.Label
End Class
