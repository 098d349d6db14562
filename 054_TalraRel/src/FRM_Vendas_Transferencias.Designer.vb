Partial Class FRM_Vendas_Transferencias
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Vendas_Transferencias))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl()
        Me.btnOK_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPermanece = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTransfere = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDesce = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSobe = New DevExpress.XtraEditors.SimpleButton()
        Me.lblServicoEmbutido = New System.Windows.Forms.Label()
        Me.txtTransfere = New System.Windows.Forms.Label()
        Me.txtPermanece = New System.Windows.Forms.Label()
        Me.gcAdicional = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaQuantidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaQuantidadeTransferida = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemQuantidade = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ColunaContador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaMais = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMais = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ColunaMenos = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMenos = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ColunaUmTerco = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaQuantidadeOriginal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaPreco = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCobrarServico = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCódigoAdicional = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaGuidAdicional = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.lblNomeProduto = New DevExpress.XtraBars.BarStaticItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.btnOk = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        Me.ColunaProdutoHappyHour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCodProdutoPai = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaContadorUnico = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcAdicional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemQuantidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMenos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.lblAguarde)
        Me.PanelControl1.Controls.Add(Me.btnOK_Touch)
        Me.PanelControl1.Controls.Add(Me.btnPermanece)
        Me.PanelControl1.Controls.Add(Me.btnTransfere)
        Me.PanelControl1.Controls.Add(Me.btnDesce)
        Me.PanelControl1.Controls.Add(Me.btnSobe)
        Me.PanelControl1.Controls.Add(Me.lblServicoEmbutido)
        Me.PanelControl1.Controls.Add(Me.txtTransfere)
        Me.PanelControl1.Controls.Add(Me.txtPermanece)
        Me.PanelControl1.Controls.Add(Me.gcAdicional)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(5, 37)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(784, 535)
        Me.PanelControl1.TabIndex = 0
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.lblAguarde.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblAguarde.Location = New System.Drawing.Point(83, 215)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(528, 32)
        Me.lblAguarde.TabIndex = 481
        Me.lblAguarde.Text = "Aguarde, transferindo itens..."
        Me.lblAguarde.Visible = False
        '
        'btnOK_Touch
        '
        Me.btnOK_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK_Touch.Appearance.BackColor = System.Drawing.Color.Green
        Me.btnOK_Touch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnOK_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnOK_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK_Touch.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnOK_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.btnOK_Touch.Appearance.Options.UseBackColor = True
        Me.btnOK_Touch.Appearance.Options.UseBorderColor = True
        Me.btnOK_Touch.Appearance.Options.UseFont = True
        Me.btnOK_Touch.Appearance.Options.UseForeColor = True
        Me.btnOK_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnOK_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOK_Touch.Location = New System.Drawing.Point(709, 415)
        Me.btnOK_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnOK_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnOK_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnOK_Touch.Name = "btnOK_Touch"
        Me.btnOK_Touch.Size = New System.Drawing.Size(56, 64)
        Me.btnOK_Touch.TabIndex = 480
        Me.btnOK_Touch.Text = "OK"
        '
        'btnPermanece
        '
        Me.btnPermanece.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPermanece.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.btnPermanece.Appearance.BackColor2 = System.Drawing.Color.Chocolate
        Me.btnPermanece.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnPermanece.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnPermanece.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnPermanece.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.btnPermanece.Appearance.Options.UseBackColor = True
        Me.btnPermanece.Appearance.Options.UseBorderColor = True
        Me.btnPermanece.Appearance.Options.UseFont = True
        Me.btnPermanece.Appearance.Options.UseForeColor = True
        Me.btnPermanece.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnPermanece.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPermanece.Location = New System.Drawing.Point(709, 240)
        Me.btnPermanece.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnPermanece.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnPermanece.LookAndFeel.UseWindowsXPTheme = True
        Me.btnPermanece.Name = "btnPermanece"
        Me.btnPermanece.Size = New System.Drawing.Size(56, 64)
        Me.btnPermanece.TabIndex = 479
        Me.btnPermanece.Text = "[ ]"
        '
        'btnTransfere
        '
        Me.btnTransfere.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTransfere.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.btnTransfere.Appearance.BackColor2 = System.Drawing.Color.Chocolate
        Me.btnTransfere.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnTransfere.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnTransfere.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnTransfere.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.btnTransfere.Appearance.Options.UseBackColor = True
        Me.btnTransfere.Appearance.Options.UseBorderColor = True
        Me.btnTransfere.Appearance.Options.UseFont = True
        Me.btnTransfere.Appearance.Options.UseForeColor = True
        Me.btnTransfere.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnTransfere.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnTransfere.Location = New System.Drawing.Point(709, 168)
        Me.btnTransfere.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnTransfere.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTransfere.LookAndFeel.UseWindowsXPTheme = True
        Me.btnTransfere.Name = "btnTransfere"
        Me.btnTransfere.Size = New System.Drawing.Size(56, 64)
        Me.btnTransfere.TabIndex = 478
        Me.btnTransfere.Text = "[x]"
        '
        'btnDesce
        '
        Me.btnDesce.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDesce.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnDesce.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnDesce.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnDesce.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnDesce.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnDesce.Appearance.Options.UseBackColor = True
        Me.btnDesce.Appearance.Options.UseBorderColor = True
        Me.btnDesce.Appearance.Options.UseFont = True
        Me.btnDesce.Appearance.Options.UseForeColor = True
        Me.btnDesce.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnDesce.Image = CType(resources.GetObject("btnDesce.Image"), System.Drawing.Image)
        Me.btnDesce.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDesce.Location = New System.Drawing.Point(709, 80)
        Me.btnDesce.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnDesce.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDesce.LookAndFeel.UseWindowsXPTheme = True
        Me.btnDesce.Name = "btnDesce"
        Me.btnDesce.Size = New System.Drawing.Size(56, 64)
        Me.btnDesce.TabIndex = 477
        '
        'btnSobe
        '
        Me.btnSobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSobe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnSobe.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnSobe.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnSobe.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnSobe.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnSobe.Appearance.Options.UseBackColor = True
        Me.btnSobe.Appearance.Options.UseBorderColor = True
        Me.btnSobe.Appearance.Options.UseFont = True
        Me.btnSobe.Appearance.Options.UseForeColor = True
        Me.btnSobe.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnSobe.Image = CType(resources.GetObject("btnSobe.Image"), System.Drawing.Image)
        Me.btnSobe.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSobe.Location = New System.Drawing.Point(709, 8)
        Me.btnSobe.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnSobe.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSobe.LookAndFeel.UseWindowsXPTheme = True
        Me.btnSobe.Name = "btnSobe"
        Me.btnSobe.Size = New System.Drawing.Size(56, 64)
        Me.btnSobe.TabIndex = 476
        '
        'lblServicoEmbutido
        '
        Me.lblServicoEmbutido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblServicoEmbutido.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblServicoEmbutido.ForeColor = System.Drawing.Color.Navy
        Me.lblServicoEmbutido.Location = New System.Drawing.Point(8, 491)
        Me.lblServicoEmbutido.Name = "lblServicoEmbutido"
        Me.lblServicoEmbutido.Size = New System.Drawing.Size(176, 23)
        Me.lblServicoEmbutido.TabIndex = 471
        Me.lblServicoEmbutido.Text = "c/ Serviço Embutido (*)"
        Me.lblServicoEmbutido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTransfere
        '
        Me.txtTransfere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransfere.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransfere.ForeColor = System.Drawing.Color.Navy
        Me.txtTransfere.Location = New System.Drawing.Point(520, 491)
        Me.txtTransfere.Name = "txtTransfere"
        Me.txtTransfere.Size = New System.Drawing.Size(260, 23)
        Me.txtTransfere.TabIndex = 470
        Me.txtTransfere.Text = "Total Transferencia: 0,00"
        Me.txtTransfere.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPermanece
        '
        Me.txtPermanece.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPermanece.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermanece.ForeColor = System.Drawing.Color.Navy
        Me.txtPermanece.Location = New System.Drawing.Point(224, 491)
        Me.txtPermanece.Name = "txtPermanece"
        Me.txtPermanece.Size = New System.Drawing.Size(265, 23)
        Me.txtPermanece.TabIndex = 469
        Me.txtPermanece.Text = "Total Permanece: 0,00"
        Me.txtPermanece.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gcAdicional
        '
        Me.gcAdicional.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcAdicional.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcAdicional.Location = New System.Drawing.Point(8, 8)
        Me.gcAdicional.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcAdicional.MainView = Me.GridView1
        Me.gcAdicional.Name = "gcAdicional"
        Me.gcAdicional.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMais, Me.RepositoryItemMenos, Me.RepositoryItemQuantidade})
        Me.gcAdicional.Size = New System.Drawing.Size(688, 453)
        Me.gcAdicional.TabIndex = 0
        Me.gcAdicional.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Red
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigo, Me.ColunaProduto, Me.ColunaQuantidade, Me.ColunaQuantidadeTransferida, Me.ColunaContador, Me.ColunaMais, Me.ColunaMenos, Me.ColunaUmTerco, Me.ColunaQuantidadeOriginal, Me.ColunaPreco, Me.ColunaCobrarServico, Me.ColunaCódigoAdicional, Me.ColunaGuidAdicional, Me.ColunaProdutoHappyHour, Me.ColunaCodProdutoPai, Me.ColunaContadorUnico})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.GridControl = Me.gcAdicional
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", Me.ColunaQuantidade, "{0:n2}")})
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaCodigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCodigo.AppearanceCell.Options.UseFont = True
        Me.ColunaCodigo.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaCodigo.AppearanceHeader.Options.UseFont = True
        Me.ColunaCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.Caption = "Código"
        Me.ColunaCodigo.FieldName = "Código Produto"
        Me.ColunaCodigo.Name = "ColunaCodigo"
        Me.ColunaCodigo.OptionsColumn.AllowEdit = False
        Me.ColunaCodigo.OptionsColumn.AllowFocus = False
        Me.ColunaCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCodigo.OptionsColumn.AllowMove = False
        Me.ColunaCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCodigo.OptionsColumn.ReadOnly = True
        Me.ColunaCodigo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigo.OptionsFilter.AllowFilter = False
        Me.ColunaCodigo.Visible = True
        Me.ColunaCodigo.VisibleIndex = 0
        Me.ColunaCodigo.Width = 100
        '
        'ColunaProduto
        '
        Me.ColunaProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaProduto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaProduto.AppearanceCell.Options.UseFont = True
        Me.ColunaProduto.AppearanceCell.Options.UseForeColor = True
        Me.ColunaProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaProduto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaProduto.AppearanceHeader.Options.UseFont = True
        Me.ColunaProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaProduto.Caption = "Produto"
        Me.ColunaProduto.FieldName = "Nome Produto"
        Me.ColunaProduto.Name = "ColunaProduto"
        Me.ColunaProduto.OptionsColumn.AllowEdit = False
        Me.ColunaProduto.OptionsColumn.AllowFocus = False
        Me.ColunaProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaProduto.OptionsColumn.AllowMove = False
        Me.ColunaProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaProduto.OptionsColumn.ReadOnly = True
        Me.ColunaProduto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaProduto.OptionsFilter.AllowFilter = False
        Me.ColunaProduto.Visible = True
        Me.ColunaProduto.VisibleIndex = 1
        Me.ColunaProduto.Width = 302
        '
        'ColunaQuantidade
        '
        Me.ColunaQuantidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaQuantidade.AppearanceCell.Options.UseFont = True
        Me.ColunaQuantidade.AppearanceCell.Options.UseForeColor = True
        Me.ColunaQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidade.AppearanceHeader.Options.UseFont = True
        Me.ColunaQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.Caption = "Permanece"
        Me.ColunaQuantidade.FieldName = "Quantidade"
        Me.ColunaQuantidade.Name = "ColunaQuantidade"
        Me.ColunaQuantidade.OptionsColumn.AllowEdit = False
        Me.ColunaQuantidade.OptionsColumn.AllowFocus = False
        Me.ColunaQuantidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidade.OptionsColumn.AllowMove = False
        Me.ColunaQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidade.OptionsColumn.ReadOnly = True
        Me.ColunaQuantidade.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidade.OptionsFilter.AllowFilter = False
        Me.ColunaQuantidade.Visible = True
        Me.ColunaQuantidade.VisibleIndex = 3
        Me.ColunaQuantidade.Width = 130
        '
        'ColunaQuantidadeTransferida
        '
        Me.ColunaQuantidadeTransferida.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidadeTransferida.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaQuantidadeTransferida.AppearanceCell.Options.UseFont = True
        Me.ColunaQuantidadeTransferida.AppearanceCell.Options.UseForeColor = True
        Me.ColunaQuantidadeTransferida.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQuantidadeTransferida.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidadeTransferida.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidadeTransferida.AppearanceHeader.Options.UseFont = True
        Me.ColunaQuantidadeTransferida.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidadeTransferida.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidadeTransferida.Caption = "Transfere"
        Me.ColunaQuantidadeTransferida.ColumnEdit = Me.RepositoryItemQuantidade
        Me.ColunaQuantidadeTransferida.FieldName = "Quantidade Transferida"
        Me.ColunaQuantidadeTransferida.Name = "ColunaQuantidadeTransferida"
        Me.ColunaQuantidadeTransferida.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidadeTransferida.OptionsColumn.AllowMove = False
        Me.ColunaQuantidadeTransferida.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidadeTransferida.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidadeTransferida.OptionsFilter.AllowFilter = False
        Me.ColunaQuantidadeTransferida.Visible = True
        Me.ColunaQuantidadeTransferida.VisibleIndex = 4
        Me.ColunaQuantidadeTransferida.Width = 116
        '
        'RepositoryItemQuantidade
        '
        Me.RepositoryItemQuantidade.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemQuantidade.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemQuantidade.Appearance.Options.UseFont = True
        Me.RepositoryItemQuantidade.Appearance.Options.UseForeColor = True
        Me.RepositoryItemQuantidade.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemQuantidade.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RepositoryItemQuantidade.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemQuantidade.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemQuantidade.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemQuantidade.AppearanceDisabled.Options.UseForeColor = True
        Me.RepositoryItemQuantidade.AppearanceDisabled.Options.UseTextOptions = True
        Me.RepositoryItemQuantidade.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RepositoryItemQuantidade.AppearanceFocused.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemQuantidade.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemQuantidade.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemQuantidade.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemQuantidade.AppearanceFocused.Options.UseTextOptions = True
        Me.RepositoryItemQuantidade.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RepositoryItemQuantidade.AutoHeight = False
        Me.RepositoryItemQuantidade.Mask.EditMask = "f3"
        Me.RepositoryItemQuantidade.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemQuantidade.Name = "RepositoryItemQuantidade"
        '
        'ColunaContador
        '
        Me.ColunaContador.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaContador.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaContador.AppearanceCell.Options.UseFont = True
        Me.ColunaContador.AppearanceCell.Options.UseForeColor = True
        Me.ColunaContador.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaContador.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaContador.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaContador.AppearanceHeader.Options.UseFont = True
        Me.ColunaContador.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaContador.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaContador.Caption = "Contador"
        Me.ColunaContador.FieldName = "Contador Inteiros"
        Me.ColunaContador.Name = "ColunaContador"
        Me.ColunaContador.OptionsColumn.AllowEdit = False
        Me.ColunaContador.OptionsColumn.AllowFocus = False
        Me.ColunaContador.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaContador.OptionsColumn.AllowMove = False
        Me.ColunaContador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaContador.OptionsColumn.ReadOnly = True
        Me.ColunaContador.OptionsFilter.AllowAutoFilter = False
        Me.ColunaContador.OptionsFilter.AllowFilter = False
        '
        'ColunaMais
        '
        Me.ColunaMais.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMais.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMais.AppearanceCell.Options.UseFont = True
        Me.ColunaMais.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMais.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMais.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMais.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMais.AppearanceHeader.Options.UseFont = True
        Me.ColunaMais.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaMais.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMais.ColumnEdit = Me.RepositoryItemMais
        Me.ColunaMais.FieldName = "Mais"
        Me.ColunaMais.Name = "ColunaMais"
        Me.ColunaMais.OptionsColumn.AllowEdit = False
        Me.ColunaMais.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMais.OptionsColumn.AllowMove = False
        Me.ColunaMais.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMais.OptionsColumn.ReadOnly = True
        Me.ColunaMais.OptionsFilter.AllowAutoFilter = False
        Me.ColunaMais.OptionsFilter.AllowFilter = False
        Me.ColunaMais.Visible = True
        Me.ColunaMais.VisibleIndex = 6
        Me.ColunaMais.Width = 63
        '
        'RepositoryItemMais
        '
        Me.RepositoryItemMais.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMais.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemMais.Appearance.Options.UseFont = True
        Me.RepositoryItemMais.Appearance.Options.UseForeColor = True
        Me.RepositoryItemMais.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMais.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemMais.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemMais.AppearanceDisabled.Options.UseForeColor = True
        Me.RepositoryItemMais.AppearanceFocused.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMais.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemMais.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemMais.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemMais.AutoHeight = False
        Me.RepositoryItemMais.Name = "RepositoryItemMais"
        '
        'ColunaMenos
        '
        Me.ColunaMenos.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMenos.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.ColunaMenos.AppearanceCell.Options.UseFont = True
        Me.ColunaMenos.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMenos.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMenos.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMenos.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMenos.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        Me.ColunaMenos.AppearanceHeader.Options.UseFont = True
        Me.ColunaMenos.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaMenos.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaMenos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMenos.ColumnEdit = Me.RepositoryItemMenos
        Me.ColunaMenos.FieldName = "Menos"
        Me.ColunaMenos.Name = "ColunaMenos"
        Me.ColunaMenos.OptionsColumn.AllowEdit = False
        Me.ColunaMenos.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMenos.OptionsColumn.AllowMove = False
        Me.ColunaMenos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMenos.OptionsColumn.ReadOnly = True
        Me.ColunaMenos.OptionsFilter.AllowAutoFilter = False
        Me.ColunaMenos.OptionsFilter.AllowFilter = False
        Me.ColunaMenos.Visible = True
        Me.ColunaMenos.VisibleIndex = 5
        Me.ColunaMenos.Width = 63
        '
        'RepositoryItemMenos
        '
        Me.RepositoryItemMenos.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMenos.Appearance.ForeColor = System.Drawing.Color.Red
        Me.RepositoryItemMenos.Appearance.Options.UseFont = True
        Me.RepositoryItemMenos.Appearance.Options.UseForeColor = True
        Me.RepositoryItemMenos.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMenos.AppearanceDisabled.ForeColor = System.Drawing.Color.Red
        Me.RepositoryItemMenos.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemMenos.AppearanceDisabled.Options.UseForeColor = True
        Me.RepositoryItemMenos.AppearanceFocused.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMenos.AppearanceFocused.ForeColor = System.Drawing.Color.Red
        Me.RepositoryItemMenos.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemMenos.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemMenos.AutoHeight = False
        Me.RepositoryItemMenos.Name = "RepositoryItemMenos"
        '
        'ColunaUmTerco
        '
        Me.ColunaUmTerco.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaUmTerco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaUmTerco.AppearanceCell.Options.UseFont = True
        Me.ColunaUmTerco.AppearanceCell.Options.UseForeColor = True
        Me.ColunaUmTerco.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaUmTerco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaUmTerco.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaUmTerco.AppearanceHeader.Options.UseFont = True
        Me.ColunaUmTerco.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaUmTerco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaUmTerco.Caption = "Fração"
        Me.ColunaUmTerco.FieldName = "1/3"
        Me.ColunaUmTerco.Name = "ColunaUmTerco"
        Me.ColunaUmTerco.OptionsColumn.AllowEdit = False
        Me.ColunaUmTerco.OptionsColumn.AllowFocus = False
        Me.ColunaUmTerco.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaUmTerco.OptionsColumn.AllowMove = False
        Me.ColunaUmTerco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaUmTerco.OptionsColumn.ReadOnly = True
        Me.ColunaUmTerco.OptionsFilter.AllowAutoFilter = False
        Me.ColunaUmTerco.OptionsFilter.AllowFilter = False
        '
        'ColunaQuantidadeOriginal
        '
        Me.ColunaQuantidadeOriginal.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidadeOriginal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaQuantidadeOriginal.AppearanceCell.Options.UseFont = True
        Me.ColunaQuantidadeOriginal.AppearanceCell.Options.UseForeColor = True
        Me.ColunaQuantidadeOriginal.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQuantidadeOriginal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidadeOriginal.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidadeOriginal.AppearanceHeader.Options.UseFont = True
        Me.ColunaQuantidadeOriginal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidadeOriginal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidadeOriginal.Caption = "Disponível"
        Me.ColunaQuantidadeOriginal.FieldName = "Quantidade Original"
        Me.ColunaQuantidadeOriginal.Name = "ColunaQuantidadeOriginal"
        Me.ColunaQuantidadeOriginal.OptionsColumn.AllowEdit = False
        Me.ColunaQuantidadeOriginal.OptionsColumn.AllowFocus = False
        Me.ColunaQuantidadeOriginal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidadeOriginal.OptionsColumn.AllowMove = False
        Me.ColunaQuantidadeOriginal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidadeOriginal.OptionsColumn.ReadOnly = True
        Me.ColunaQuantidadeOriginal.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidadeOriginal.OptionsFilter.AllowFilter = False
        Me.ColunaQuantidadeOriginal.Visible = True
        Me.ColunaQuantidadeOriginal.VisibleIndex = 2
        Me.ColunaQuantidadeOriginal.Width = 128
        '
        'ColunaPreco
        '
        Me.ColunaPreco.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaPreco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaPreco.AppearanceCell.Options.UseFont = True
        Me.ColunaPreco.AppearanceCell.Options.UseForeColor = True
        Me.ColunaPreco.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaPreco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaPreco.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaPreco.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaPreco.AppearanceHeader.Options.UseFont = True
        Me.ColunaPreco.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaPreco.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaPreco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaPreco.Caption = "Preço"
        Me.ColunaPreco.FieldName = "Preço"
        Me.ColunaPreco.Name = "ColunaPreco"
        Me.ColunaPreco.OptionsFilter.AllowAutoFilter = False
        Me.ColunaPreco.OptionsFilter.AllowFilter = False
        '
        'ColunaCobrarServico
        '
        Me.ColunaCobrarServico.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaCobrarServico.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCobrarServico.AppearanceCell.Options.UseFont = True
        Me.ColunaCobrarServico.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCobrarServico.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCobrarServico.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCobrarServico.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaCobrarServico.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCobrarServico.AppearanceHeader.Options.UseFont = True
        Me.ColunaCobrarServico.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCobrarServico.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCobrarServico.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCobrarServico.Caption = "Cobrar Serviço"
        Me.ColunaCobrarServico.FieldName = "Cobrar Serviço"
        Me.ColunaCobrarServico.Name = "ColunaCobrarServico"
        Me.ColunaCobrarServico.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCobrarServico.OptionsFilter.AllowFilter = False
        '
        'ColunaCódigoAdicional
        '
        Me.ColunaCódigoAdicional.Caption = "Código Adicional"
        Me.ColunaCódigoAdicional.FieldName = "Código Adicional"
        Me.ColunaCódigoAdicional.Name = "ColunaCódigoAdicional"
        Me.ColunaCódigoAdicional.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCódigoAdicional.OptionsFilter.AllowFilter = False
        '
        'ColunaGuidAdicional
        '
        Me.ColunaGuidAdicional.Caption = "GuidAdicional"
        Me.ColunaGuidAdicional.FieldName = "GuidAdicional"
        Me.ColunaGuidAdicional.Name = "ColunaGuidAdicional"
        Me.ColunaGuidAdicional.OptionsFilter.AllowAutoFilter = False
        Me.ColunaGuidAdicional.OptionsFilter.AllowFilter = False
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "1247.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "btn7.BackgroundImage.jpg")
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnOk, Me.BarStaticItem1, Me.lblNomeProduto})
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.lblNomeProduto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItem1.Caption = "                                                                                                                  "
        Me.BarStaticItem1.Id = 26
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblNomeProduto
        '
        Me.lblNomeProduto.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblNomeProduto.Caption = "Origem: 10  >>>  Destino: 11"
        Me.lblNomeProduto.Id = 27
        Me.lblNomeProduto.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomeProduto.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeProduto.ItemAppearance.Normal.Options.UseFont = True
        Me.lblNomeProduto.ItemAppearance.Normal.Options.UseForeColor = True
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(5, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(784, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(5, 572)
        Me.BarDockControl2.Size = New System.Drawing.Size(784, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(5, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 535)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(789, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 535)
        '
        'btnOk
        '
        Me.btnOk.Caption = "Ok"
        Me.btnOk.Id = 24
        Me.btnOk.Name = "btnOk"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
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
        Me.lblRodape.Location = New System.Drawing.Point(5, 555)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(784, 17)
        Me.lblRodape.TabIndex = 483
        Me.lblRodape.Text = "F2 - Confirmar   |   F9 - [x] Transferir Completo   |   F10 - [  ] Permanecer Comp" & _
            "leto   |  </> - Transferir Item Completo   |   <*> - Permanecer Item Completo"
        '
        'ColunaProdutoHappyHour
        '
        Me.ColunaProdutoHappyHour.Caption = "ProdutoHappyHour"
        Me.ColunaProdutoHappyHour.FieldName = "ProdutoHappyHour"
        Me.ColunaProdutoHappyHour.Name = "ColunaProdutoHappyHour"
        '
        'ColunaCodProdutoPai
        '
        Me.ColunaCodProdutoPai.Caption = "CodProdutoPai"
        Me.ColunaCodProdutoPai.FieldName = "CodProdutoPai"
        Me.ColunaCodProdutoPai.Name = "ColunaCodProdutoPai"
        '
        'ColunaContadorUnico
        '
        Me.ColunaContadorUnico.Caption = "Contador Unico"
        Me.ColunaContadorUnico.FieldName = "Contador Unico"
        Me.ColunaContadorUnico.Name = "ColunaContadorUnico"
        '
        'FRM_Vendas_Transferencias
        '
        Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 572)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Transferencias"
        Me.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transferência de Itens"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcAdicional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemQuantidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMenos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
