Partial Class FRM_Vendas_Fracoes
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents txtQtde As Controles.TextoNumerico
    Friend WithEvents lblQtde As System.Windows.Forms.Label
    Friend WithEvents ColunaCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaNome As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaQtdeDecimal As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaQtdeFracional As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaValor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaPreco As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents PboxPizza As System.Windows.Forms.PictureBox
    Friend WithEvents ColunaObs As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents txtPrecoMaior As Controles.TextoNumerico
    Friend WithEvents lblPrecoMaior As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents ltwProduto As System.Windows.Forms.ListView
    Friend WithEvents ColunaPrecoReal As System.Windows.Forms.ColumnHeader

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Vendas_Fracoes))
        Me.ltwProduto = New System.Windows.Forms.ListView()
        Me.ColunaCodigo = New System.Windows.Forms.ColumnHeader()
        Me.ColunaNome = New System.Windows.Forms.ColumnHeader()
        Me.ColunaQtdeDecimal = New System.Windows.Forms.ColumnHeader()
        Me.ColunaQtdeFracional = New System.Windows.Forms.ColumnHeader()
        Me.ColunaPreco = New System.Windows.Forms.ColumnHeader()
        Me.ColunaValor = New System.Windows.Forms.ColumnHeader()
        Me.ColunaObs = New System.Windows.Forms.ColumnHeader()
        Me.ColunaPrecoReal = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtCodigoProduto = New Controles.TextoNumerico()
        Me.PboxPizza = New System.Windows.Forms.PictureBox()
        Me.lblQtde = New System.Windows.Forms.Label()
        Me.txtQtde = New Controles.TextoNumerico()
        Me.txtNomeProduto = New Controles.TextoNumerico()
        Me.lblCodigoProduto = New System.Windows.Forms.Label()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblPrecoMaior = New System.Windows.Forms.Label()
        Me.txtPrecoMaior = New Controles.TextoNumerico()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblNomeProduto = New System.Windows.Forms.Label()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuQuantidade = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuContinua = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLimpaLista = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLimpaUltimoLista = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelaUm = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCardapio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PboxPizza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ltwProduto
        '
        Me.ltwProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ltwProduto.BackColor = System.Drawing.Color.LightCyan
        Me.ltwProduto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ltwProduto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColunaCodigo, Me.ColunaNome, Me.ColunaQtdeDecimal, Me.ColunaQtdeFracional, Me.ColunaPreco, Me.ColunaValor, Me.ColunaObs, Me.ColunaPrecoReal})
        Me.ltwProduto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltwProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ltwProduto.FullRowSelect = True
        Me.ltwProduto.GridLines = True
        Me.ltwProduto.HideSelection = False
        Me.ltwProduto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ltwProduto.LargeImageList = Me.ImageList1
        Me.ltwProduto.Location = New System.Drawing.Point(2, 9)
        Me.ltwProduto.MultiSelect = False
        Me.ltwProduto.Name = "ltwProduto"
        Me.ltwProduto.Size = New System.Drawing.Size(619, 125)
        Me.ltwProduto.SmallImageList = Me.ImageList1
        Me.ltwProduto.TabIndex = 3
        Me.ltwProduto.UseCompatibleStateImageBehavior = False
        Me.ltwProduto.View = System.Windows.Forms.View.Details
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.Text = "Codigo"
        Me.ColunaCodigo.Width = 100
        '
        'ColunaNome
        '
        Me.ColunaNome.Text = "Nome"
        Me.ColunaNome.Width = 200
        '
        'ColunaQtdeDecimal
        '
        Me.ColunaQtdeDecimal.Text = "Qtde Decimal"
        Me.ColunaQtdeDecimal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaQtdeDecimal.Width = 0
        '
        'ColunaQtdeFracional
        '
        Me.ColunaQtdeFracional.Text = "Qtde Fracional"
        Me.ColunaQtdeFracional.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaQtdeFracional.Width = 105
        '
        'ColunaPreco
        '
        Me.ColunaPreco.Text = "Preco"
        Me.ColunaPreco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaPreco.Width = 105
        '
        'ColunaValor
        '
        Me.ColunaValor.Text = "Valor"
        Me.ColunaValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValor.Width = 108
        '
        'ColunaObs
        '
        Me.ColunaObs.Text = "Observacao"
        Me.ColunaObs.Width = 1
        '
        'ColunaPrecoReal
        '
        Me.ColunaPrecoReal.Width = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.PadraoBranco
        Me.txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CourierNew_10
        Me.txtCodigoProduto.Location = New System.Drawing.Point(16, 48)
        Me.txtCodigoProduto.MaxLength = 14
        Me.txtCodigoProduto.MostrarMensagem = True
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Size = New System.Drawing.Size(136, 26)
        Me.txtCodigoProduto.TabIndex = 0
        Me.txtCodigoProduto.Text = "10"
        '
        'PboxPizza
        '
        Me.PboxPizza.Image = CType(resources.GetObject("PboxPizza.Image"), System.Drawing.Image)
        Me.PboxPizza.Location = New System.Drawing.Point(736, -32)
        Me.PboxPizza.Name = "PboxPizza"
        Me.PboxPizza.Size = New System.Drawing.Size(58, 60)
        Me.PboxPizza.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PboxPizza.TabIndex = 369
        Me.PboxPizza.TabStop = False
        Me.PboxPizza.Visible = False
        '
        'lblQtde
        '
        Me.lblQtde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQtde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblQtde.ForeColor = System.Drawing.Color.Navy
        Me.lblQtde.Location = New System.Drawing.Point(544, 26)
        Me.lblQtde.Name = "lblQtde"
        Me.lblQtde.Size = New System.Drawing.Size(48, 23)
        Me.lblQtde.TabIndex = 10
        Me.lblQtde.Text = "Qtde"
        Me.lblQtde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQtde
        '
        Me.txtQtde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQtde.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtde.BackColor = System.Drawing.Color.White
        Me.txtQtde.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.PadraoBranco
        Me.txtQtde.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQtde.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtQtde.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtde.ForeColor = System.Drawing.Color.Navy
        Me.txtQtde.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtQtde.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CourierNew_10
        Me.txtQtde.Location = New System.Drawing.Point(544, 50)
        Me.txtQtde.MaxLength = 6
        Me.txtQtde.MostrarMensagem = True
        Me.txtQtde.Name = "txtQtde"
        Me.txtQtde.ReadOnly = True
        Me.txtQtde.Size = New System.Drawing.Size(96, 26)
        Me.txtQtde.TabIndex = 2
        Me.txtQtde.Text = "1/2"
        '
        'txtNomeProduto
        '
        Me.txtNomeProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.PadraoBranco
        Me.txtNomeProduto.Enabled = False
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtNomeProduto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CourierNew_10
        Me.txtNomeProduto.Location = New System.Drawing.Point(176, 50)
        Me.txtNomeProduto.MaxLength = 50
        Me.txtNomeProduto.MostrarMensagem = True
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.ReadOnly = True
        Me.txtNomeProduto.Size = New System.Drawing.Size(344, 26)
        Me.txtNomeProduto.TabIndex = 1
        Me.txtNomeProduto.TabStop = False
        Me.txtNomeProduto.Text = "PIZZA MUZZARELA"
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.lblCodigoProduto.Location = New System.Drawing.Point(16, 24)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(96, 23)
        Me.lblCodigoProduto.TabIndex = 5
        Me.lblCodigoProduto.Text = "Código Produto"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ltwProduto)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(623, 136)
        Me.GroupBox2.TabIndex = 370
        Me.GroupBox2.TabStop = False
        '
        'lblPrecoMaior
        '
        Me.lblPrecoMaior.BackColor = System.Drawing.Color.Transparent
        Me.lblPrecoMaior.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPrecoMaior.ForeColor = System.Drawing.Color.Navy
        Me.lblPrecoMaior.Location = New System.Drawing.Point(440, 240)
        Me.lblPrecoMaior.Name = "lblPrecoMaior"
        Me.lblPrecoMaior.Size = New System.Drawing.Size(96, 23)
        Me.lblPrecoMaior.TabIndex = 11
        Me.lblPrecoMaior.Text = "Preço Maior :"
        Me.lblPrecoMaior.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrecoMaior
        '
        Me.txtPrecoMaior.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoMaior.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPrecoMaior.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.PadraoBranco
        Me.txtPrecoMaior.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPrecoMaior.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtPrecoMaior.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoMaior.ForeColor = System.Drawing.Color.White
        Me.txtPrecoMaior.Formatacao = Controles.TextoNumerico.TipoFormatacao.Preco
        Me.txtPrecoMaior.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.CourierNew_10
        Me.txtPrecoMaior.Location = New System.Drawing.Point(526, 240)
        Me.txtPrecoMaior.MaxLength = 8
        Me.txtPrecoMaior.MostrarMensagem = True
        Me.txtPrecoMaior.Name = "txtPrecoMaior"
        Me.txtPrecoMaior.ReadOnly = True
        Me.txtPrecoMaior.Size = New System.Drawing.Size(112, 23)
        Me.txtPrecoMaior.TabIndex = 12
        Me.txtPrecoMaior.Text = "15,00"
        Me.txtPrecoMaior.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PboxPizza)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(9, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(672, 296)
        Me.Panel1.TabIndex = 371
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblNomeProduto)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.lblCodigoProduto)
        Me.GroupBox1.Controls.Add(Me.txtCodigoProduto)
        Me.GroupBox1.Controls.Add(Me.txtNomeProduto)
        Me.GroupBox1.Controls.Add(Me.lblQtde)
        Me.GroupBox1.Controls.Add(Me.txtQtde)
        Me.GroupBox1.Controls.Add(Me.txtPrecoMaior)
        Me.GroupBox1.Controls.Add(Me.lblPrecoMaior)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(656, 280)
        Me.GroupBox1.TabIndex = 371
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Frações"
        '
        'lblNomeProduto
        '
        Me.lblNomeProduto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeProduto.Location = New System.Drawing.Point(176, 24)
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.Size = New System.Drawing.Size(96, 23)
        Me.lblNomeProduto.TabIndex = 371
        Me.lblNomeProduto.Text = "Código Produto"
        Me.lblNomeProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuImpressos.Image.gif")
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuOperacoes, Me.btnMenuContinua, Me.btnMenuLimpaLista, Me.btnMenuQuantidade, Me.btnMenuLimpaUltimoLista, Me.btnMenuCancelaUm, Me.btnMenuCardapio})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 44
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuQuantidade), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuContinua), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimpaLista), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimpaUltimoLista), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelaUm), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCardapio)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuQuantidade
        '
        Me.btnMenuQuantidade.Caption = "Repetir Quantidade"
        Me.btnMenuQuantidade.Id = 40
        Me.btnMenuQuantidade.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.btnMenuQuantidade.Name = "btnMenuQuantidade"
        '
        'btnMenuContinua
        '
        Me.btnMenuContinua.Caption = "Continuar"
        Me.btnMenuContinua.Id = 24
        Me.btnMenuContinua.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuContinua.Name = "btnMenuContinua"
        Me.btnMenuContinua.ShortcutKeyDisplayString = "F2"
        '
        'btnMenuLimpaLista
        '
        Me.btnMenuLimpaLista.Caption = "Cancela Tudo"
        Me.btnMenuLimpaLista.Id = 38
        Me.btnMenuLimpaLista.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuLimpaLista.Name = "btnMenuLimpaLista"
        '
        'btnMenuLimpaUltimoLista
        '
        Me.btnMenuLimpaUltimoLista.Caption = "Cancelar Último Item (Tecle <Menos>)"
        Me.btnMenuLimpaUltimoLista.Id = 41
        Me.btnMenuLimpaUltimoLista.Name = "btnMenuLimpaUltimoLista"
        '
        'btnMenuCancelaUm
        '
        Me.btnMenuCancelaUm.Caption = "Cancelar Item (Selecione e Tecle <Delete>)"
        Me.btnMenuCancelaUm.Id = 42
        Me.btnMenuCancelaUm.Name = "btnMenuCancelaUm"
        '
        'btnMenuCardapio
        '
        Me.btnMenuCardapio.Caption = "Buscar Produtos"
        Me.btnMenuCardapio.Id = 43
        Me.btnMenuCardapio.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys))
        Me.btnMenuCardapio.Name = "btnMenuCardapio"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(690, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 364)
        Me.BarDockControl2.Size = New System.Drawing.Size(690, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 327)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(690, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 327)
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
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 347)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(690, 17)
        Me.lblRodape.TabIndex = 443
        Me.lblRodape.Text = "F1 -  Repetir Quantidade  |  F2 - Continuar  |  F8 - Cancelar Tudo  |  <Menos> - " & _
            "Cancelar Último  |  <Delete> - Cancelar Item"
        '
        'FRM_Vendas_Fracoes
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(690, 364)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Fracoes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frações"
        CType(Me.PboxPizza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuContinua As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLimpaLista As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuQuantidade As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLimpaUltimoLista As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelaUm As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCardapio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl

End Class
