<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Seletor_Tela_Vendas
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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Figura_Impressora As System.Windows.Forms.PictureBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstFuncao As System.Windows.Forms.ListView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Seletor_Tela_Vendas))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnFim_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnOk_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnLeft_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnRight_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnDown_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnUP_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblHFuncao = New DevExpress.XtraEditors.LabelControl
        Me.lblHEndereco = New DevExpress.XtraEditors.LabelControl
        Me.lstFuncao = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.btnOrcamento = New DevExpress.XtraEditors.SimpleButton
        Me.btnCartaoTouch = New DevExpress.XtraEditors.SimpleButton
        Me.btnMesaTouch = New DevExpress.XtraEditors.SimpleButton
        Me.btnBalcaoTouch = New DevExpress.XtraEditors.SimpleButton
        Me.btnBalcao = New DevExpress.XtraEditors.SimpleButton
        Me.btnDelivery = New DevExpress.XtraEditors.SimpleButton
        Me.btnCartoes = New DevExpress.XtraEditors.SimpleButton
        Me.btnMesas = New DevExpress.XtraEditors.SimpleButton
        Me.Figura_Impressora = New System.Windows.Forms.PictureBox
        Me.btnPedidoVenda = New DevExpress.XtraEditors.SimpleButton
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Figura_Impressora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(513, 385)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnFim_Touch)
        Me.GroupBox2.Controls.Add(Me.btnOk_Touch)
        Me.GroupBox2.Controls.Add(Me.btnLeft_Touch)
        Me.GroupBox2.Controls.Add(Me.btnRight_Touch)
        Me.GroupBox2.Controls.Add(Me.btnDown_Touch)
        Me.GroupBox2.Controls.Add(Me.btnUP_Touch)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(280, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(224, 374)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Controle"
        '
        'btnFim_Touch
        '
        Me.btnFim_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFim_Touch.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnFim_Touch.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnFim_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFim_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnFim_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFim_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnFim_Touch.Appearance.Options.UseBackColor = True
        Me.btnFim_Touch.Appearance.Options.UseBorderColor = True
        Me.btnFim_Touch.Appearance.Options.UseFont = True
        Me.btnFim_Touch.Appearance.Options.UseForeColor = True
        Me.btnFim_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFim_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFim_Touch.Location = New System.Drawing.Point(144, 272)
        Me.btnFim_Touch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnFim_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnFim_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnFim_Touch.Name = "btnFim_Touch"
        Me.btnFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btnFim_Touch.TabIndex = 480
        Me.btnFim_Touch.Text = "Fim"
        '
        'btnOk_Touch
        '
        Me.btnOk_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnOk_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnOk_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnOk_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnOk_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnOk_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnOk_Touch.Appearance.Options.UseBackColor = True
        Me.btnOk_Touch.Appearance.Options.UseBorderColor = True
        Me.btnOk_Touch.Appearance.Options.UseFont = True
        Me.btnOk_Touch.Appearance.Options.UseForeColor = True
        Me.btnOk_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnOk_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOk_Touch.Location = New System.Drawing.Point(16, 272)
        Me.btnOk_Touch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnOk_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnOk_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnOk_Touch.Name = "btnOk_Touch"
        Me.btnOk_Touch.Size = New System.Drawing.Size(112, 56)
        Me.btnOk_Touch.TabIndex = 481
        Me.btnOk_Touch.Text = "Seleciona"
        '
        'btnLeft_Touch
        '
        Me.btnLeft_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeft_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnLeft_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnLeft_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnLeft_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnLeft_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnLeft_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnLeft_Touch.Appearance.Options.UseBackColor = True
        Me.btnLeft_Touch.Appearance.Options.UseBorderColor = True
        Me.btnLeft_Touch.Appearance.Options.UseFont = True
        Me.btnLeft_Touch.Appearance.Options.UseForeColor = True
        Me.btnLeft_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnLeft_Touch.Image = CType(resources.GetObject("btnLeft_Touch.Image"), System.Drawing.Image)
        Me.btnLeft_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLeft_Touch.Location = New System.Drawing.Point(24, 112)
        Me.btnLeft_Touch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnLeft_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnLeft_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnLeft_Touch.Name = "btnLeft_Touch"
        Me.btnLeft_Touch.Size = New System.Drawing.Size(56, 56)
        Me.btnLeft_Touch.TabIndex = 478
        '
        'btnRight_Touch
        '
        Me.btnRight_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRight_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnRight_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnRight_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnRight_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnRight_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnRight_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnRight_Touch.Appearance.Options.UseBackColor = True
        Me.btnRight_Touch.Appearance.Options.UseBorderColor = True
        Me.btnRight_Touch.Appearance.Options.UseFont = True
        Me.btnRight_Touch.Appearance.Options.UseForeColor = True
        Me.btnRight_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnRight_Touch.Image = CType(resources.GetObject("btnRight_Touch.Image"), System.Drawing.Image)
        Me.btnRight_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRight_Touch.Location = New System.Drawing.Point(153, 112)
        Me.btnRight_Touch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnRight_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnRight_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnRight_Touch.Name = "btnRight_Touch"
        Me.btnRight_Touch.Size = New System.Drawing.Size(56, 56)
        Me.btnRight_Touch.TabIndex = 479
        '
        'btnDown_Touch
        '
        Me.btnDown_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDown_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnDown_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnDown_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnDown_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnDown_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnDown_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnDown_Touch.Appearance.Options.UseBackColor = True
        Me.btnDown_Touch.Appearance.Options.UseBorderColor = True
        Me.btnDown_Touch.Appearance.Options.UseFont = True
        Me.btnDown_Touch.Appearance.Options.UseForeColor = True
        Me.btnDown_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnDown_Touch.Image = CType(resources.GetObject("btnDown_Touch.Image"), System.Drawing.Image)
        Me.btnDown_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDown_Touch.Location = New System.Drawing.Point(88, 168)
        Me.btnDown_Touch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnDown_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDown_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnDown_Touch.Name = "btnDown_Touch"
        Me.btnDown_Touch.Size = New System.Drawing.Size(56, 56)
        Me.btnDown_Touch.TabIndex = 477
        '
        'btnUP_Touch
        '
        Me.btnUP_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUP_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnUP_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnUP_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnUP_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnUP_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnUP_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnUP_Touch.Appearance.Options.UseBackColor = True
        Me.btnUP_Touch.Appearance.Options.UseBorderColor = True
        Me.btnUP_Touch.Appearance.Options.UseFont = True
        Me.btnUP_Touch.Appearance.Options.UseForeColor = True
        Me.btnUP_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnUP_Touch.Image = CType(resources.GetObject("btnUP_Touch.Image"), System.Drawing.Image)
        Me.btnUP_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUP_Touch.Location = New System.Drawing.Point(88, 56)
        Me.btnUP_Touch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnUP_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnUP_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnUP_Touch.Name = "btnUP_Touch"
        Me.btnUP_Touch.Size = New System.Drawing.Size(56, 56)
        Me.btnUP_Touch.TabIndex = 476
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblHFuncao)
        Me.GroupBox1.Controls.Add(Me.lblHEndereco)
        Me.GroupBox1.Controls.Add(Me.lstFuncao)
        Me.GroupBox1.Controls.Add(Me.btnOrcamento)
        Me.GroupBox1.Controls.Add(Me.btnCartaoTouch)
        Me.GroupBox1.Controls.Add(Me.btnMesaTouch)
        Me.GroupBox1.Controls.Add(Me.btnBalcaoTouch)
        Me.GroupBox1.Controls.Add(Me.btnBalcao)
        Me.GroupBox1.Controls.Add(Me.btnDelivery)
        Me.GroupBox1.Controls.Add(Me.btnCartoes)
        Me.GroupBox1.Controls.Add(Me.btnMesas)
        Me.GroupBox1.Controls.Add(Me.Figura_Impressora)
        Me.GroupBox1.Controls.Add(Me.btnPedidoVenda)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(263, 375)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblHFuncao
        '
        Me.lblHFuncao.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHFuncao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHFuncao.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblHFuncao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHFuncao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHFuncao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHFuncao.Location = New System.Drawing.Point(75, 10)
        Me.lblHFuncao.Name = "lblHFuncao"
        Me.lblHFuncao.Size = New System.Drawing.Size(189, 32)
        Me.lblHFuncao.TabIndex = 401
        Me.lblHFuncao.Text = "Função"
        '
        'lblHEndereco
        '
        Me.lblHEndereco.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHEndereco.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHEndereco.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblHEndereco.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHEndereco.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHEndereco.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHEndereco.Location = New System.Drawing.Point(0, 10)
        Me.lblHEndereco.Name = "lblHEndereco"
        Me.lblHEndereco.Size = New System.Drawing.Size(75, 32)
        Me.lblHEndereco.TabIndex = 400
        Me.lblHEndereco.Text = "Nº"
        '
        'lstFuncao
        '
        Me.lstFuncao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstFuncao.BackColor = System.Drawing.Color.LightCyan
        Me.lstFuncao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstFuncao.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1})
        Me.lstFuncao.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFuncao.ForeColor = System.Drawing.Color.Navy
        Me.lstFuncao.FullRowSelect = True
        Me.lstFuncao.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstFuncao.HideSelection = False
        Me.lstFuncao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstFuncao.Location = New System.Drawing.Point(0, 44)
        Me.lstFuncao.MultiSelect = False
        Me.lstFuncao.Name = "lstFuncao"
        Me.lstFuncao.Size = New System.Drawing.Size(264, 326)
        Me.lstFuncao.TabIndex = 0
        Me.lstFuncao.UseCompatibleStateImageBehavior = False
        Me.lstFuncao.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Cód"
        Me.ColumnHeader2.Width = 75
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Função"
        Me.ColumnHeader1.Width = 187
        '
        'btnOrcamento
        '
        Me.btnOrcamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOrcamento.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnOrcamento.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnOrcamento.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnOrcamento.Appearance.Font = New System.Drawing.Font("Arial", 15.75!)
        Me.btnOrcamento.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnOrcamento.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnOrcamento.Appearance.Options.UseBackColor = True
        Me.btnOrcamento.Appearance.Options.UseBorderColor = True
        Me.btnOrcamento.Appearance.Options.UseFont = True
        Me.btnOrcamento.Appearance.Options.UseForeColor = True
        Me.btnOrcamento.Appearance.Options.UseTextOptions = True
        Me.btnOrcamento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnOrcamento.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnOrcamento.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOrcamento.Location = New System.Drawing.Point(16, 296)
        Me.btnOrcamento.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnOrcamento.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnOrcamento.LookAndFeel.UseWindowsXPTheme = True
        Me.btnOrcamento.Name = "btnOrcamento"
        Me.btnOrcamento.Size = New System.Drawing.Size(240, 32)
        Me.btnOrcamento.TabIndex = 489
        Me.btnOrcamento.Text = "&8. ORÇAMENTO"
        Me.btnOrcamento.Visible = False
        '
        'btnCartaoTouch
        '
        Me.btnCartaoTouch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCartaoTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnCartaoTouch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCartaoTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCartaoTouch.Appearance.Font = New System.Drawing.Font("Arial", 15.75!)
        Me.btnCartaoTouch.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnCartaoTouch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnCartaoTouch.Appearance.Options.UseBackColor = True
        Me.btnCartaoTouch.Appearance.Options.UseBorderColor = True
        Me.btnCartaoTouch.Appearance.Options.UseFont = True
        Me.btnCartaoTouch.Appearance.Options.UseForeColor = True
        Me.btnCartaoTouch.Appearance.Options.UseTextOptions = True
        Me.btnCartaoTouch.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnCartaoTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnCartaoTouch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCartaoTouch.Location = New System.Drawing.Point(15, 256)
        Me.btnCartaoTouch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnCartaoTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCartaoTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnCartaoTouch.Name = "btnCartaoTouch"
        Me.btnCartaoTouch.Size = New System.Drawing.Size(240, 32)
        Me.btnCartaoTouch.TabIndex = 488
        Me.btnCartaoTouch.Text = "&7. CARTÕES TOUCH"
        Me.btnCartaoTouch.Visible = False
        '
        'btnMesaTouch
        '
        Me.btnMesaTouch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMesaTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnMesaTouch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnMesaTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMesaTouch.Appearance.Font = New System.Drawing.Font("Arial", 15.75!)
        Me.btnMesaTouch.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnMesaTouch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnMesaTouch.Appearance.Options.UseBackColor = True
        Me.btnMesaTouch.Appearance.Options.UseBorderColor = True
        Me.btnMesaTouch.Appearance.Options.UseFont = True
        Me.btnMesaTouch.Appearance.Options.UseForeColor = True
        Me.btnMesaTouch.Appearance.Options.UseTextOptions = True
        Me.btnMesaTouch.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnMesaTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnMesaTouch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMesaTouch.Location = New System.Drawing.Point(16, 217)
        Me.btnMesaTouch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnMesaTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnMesaTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnMesaTouch.Name = "btnMesaTouch"
        Me.btnMesaTouch.Size = New System.Drawing.Size(240, 32)
        Me.btnMesaTouch.TabIndex = 487
        Me.btnMesaTouch.Text = "&6. MESA TOUCH"
        Me.btnMesaTouch.Visible = False
        '
        'btnBalcaoTouch
        '
        Me.btnBalcaoTouch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBalcaoTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnBalcaoTouch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnBalcaoTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnBalcaoTouch.Appearance.Font = New System.Drawing.Font("Arial", 15.75!)
        Me.btnBalcaoTouch.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnBalcaoTouch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnBalcaoTouch.Appearance.Options.UseBackColor = True
        Me.btnBalcaoTouch.Appearance.Options.UseBorderColor = True
        Me.btnBalcaoTouch.Appearance.Options.UseFont = True
        Me.btnBalcaoTouch.Appearance.Options.UseForeColor = True
        Me.btnBalcaoTouch.Appearance.Options.UseTextOptions = True
        Me.btnBalcaoTouch.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnBalcaoTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnBalcaoTouch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBalcaoTouch.Location = New System.Drawing.Point(16, 177)
        Me.btnBalcaoTouch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnBalcaoTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnBalcaoTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnBalcaoTouch.Name = "btnBalcaoTouch"
        Me.btnBalcaoTouch.Size = New System.Drawing.Size(240, 32)
        Me.btnBalcaoTouch.TabIndex = 486
        Me.btnBalcaoTouch.Text = "&5. BALCÃO  TOUCH"
        Me.btnBalcaoTouch.Visible = False
        '
        'btnBalcao
        '
        Me.btnBalcao.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBalcao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnBalcao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnBalcao.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnBalcao.Appearance.Font = New System.Drawing.Font("Arial", 15.75!)
        Me.btnBalcao.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnBalcao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnBalcao.Appearance.Options.UseBackColor = True
        Me.btnBalcao.Appearance.Options.UseBorderColor = True
        Me.btnBalcao.Appearance.Options.UseFont = True
        Me.btnBalcao.Appearance.Options.UseForeColor = True
        Me.btnBalcao.Appearance.Options.UseTextOptions = True
        Me.btnBalcao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnBalcao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnBalcao.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBalcao.Location = New System.Drawing.Point(16, 137)
        Me.btnBalcao.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnBalcao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnBalcao.LookAndFeel.UseWindowsXPTheme = True
        Me.btnBalcao.Name = "btnBalcao"
        Me.btnBalcao.Size = New System.Drawing.Size(240, 32)
        Me.btnBalcao.TabIndex = 485
        Me.btnBalcao.Text = "&4. BALCÃO"
        Me.btnBalcao.Visible = False
        '
        'btnDelivery
        '
        Me.btnDelivery.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelivery.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnDelivery.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnDelivery.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnDelivery.Appearance.Font = New System.Drawing.Font("Arial", 15.75!)
        Me.btnDelivery.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnDelivery.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnDelivery.Appearance.Options.UseBackColor = True
        Me.btnDelivery.Appearance.Options.UseBorderColor = True
        Me.btnDelivery.Appearance.Options.UseFont = True
        Me.btnDelivery.Appearance.Options.UseForeColor = True
        Me.btnDelivery.Appearance.Options.UseTextOptions = True
        Me.btnDelivery.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnDelivery.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnDelivery.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDelivery.Location = New System.Drawing.Point(16, 97)
        Me.btnDelivery.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnDelivery.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDelivery.LookAndFeel.UseWindowsXPTheme = True
        Me.btnDelivery.Name = "btnDelivery"
        Me.btnDelivery.Size = New System.Drawing.Size(240, 32)
        Me.btnDelivery.TabIndex = 484
        Me.btnDelivery.Text = "&3. ENTREGAS"
        Me.btnDelivery.Visible = False
        '
        'btnCartoes
        '
        Me.btnCartoes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCartoes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnCartoes.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCartoes.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCartoes.Appearance.Font = New System.Drawing.Font("Arial", 15.75!)
        Me.btnCartoes.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnCartoes.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnCartoes.Appearance.Options.UseBackColor = True
        Me.btnCartoes.Appearance.Options.UseBorderColor = True
        Me.btnCartoes.Appearance.Options.UseFont = True
        Me.btnCartoes.Appearance.Options.UseForeColor = True
        Me.btnCartoes.Appearance.Options.UseTextOptions = True
        Me.btnCartoes.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnCartoes.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnCartoes.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCartoes.Location = New System.Drawing.Point(16, 57)
        Me.btnCartoes.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnCartoes.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCartoes.LookAndFeel.UseWindowsXPTheme = True
        Me.btnCartoes.Name = "btnCartoes"
        Me.btnCartoes.Size = New System.Drawing.Size(240, 32)
        Me.btnCartoes.TabIndex = 483
        Me.btnCartoes.Text = "&2. CARTÕES"
        Me.btnCartoes.Visible = False
        '
        'btnMesas
        '
        Me.btnMesas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMesas.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnMesas.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnMesas.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMesas.Appearance.Font = New System.Drawing.Font("Arial", 15.75!)
        Me.btnMesas.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnMesas.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnMesas.Appearance.Options.UseBackColor = True
        Me.btnMesas.Appearance.Options.UseBorderColor = True
        Me.btnMesas.Appearance.Options.UseFont = True
        Me.btnMesas.Appearance.Options.UseForeColor = True
        Me.btnMesas.Appearance.Options.UseTextOptions = True
        Me.btnMesas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnMesas.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnMesas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMesas.Location = New System.Drawing.Point(16, 12)
        Me.btnMesas.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnMesas.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnMesas.LookAndFeel.UseWindowsXPTheme = True
        Me.btnMesas.Name = "btnMesas"
        Me.btnMesas.Size = New System.Drawing.Size(240, 29)
        Me.btnMesas.TabIndex = 482
        Me.btnMesas.Text = "&1. MESAS"
        Me.btnMesas.Visible = False
        '
        'Figura_Impressora
        '
        Me.Figura_Impressora.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Figura_Impressora.BackColor = System.Drawing.Color.Transparent
        Me.Figura_Impressora.Image = CType(resources.GetObject("Figura_Impressora.Image"), System.Drawing.Image)
        Me.Figura_Impressora.Location = New System.Drawing.Point(216, 337)
        Me.Figura_Impressora.Name = "Figura_Impressora"
        Me.Figura_Impressora.Size = New System.Drawing.Size(42, 33)
        Me.Figura_Impressora.TabIndex = 232
        Me.Figura_Impressora.TabStop = False
        Me.Figura_Impressora.Visible = False
        '
        'btnPedidoVenda
        '
        Me.btnPedidoVenda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPedidoVenda.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnPedidoVenda.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnPedidoVenda.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnPedidoVenda.Appearance.Font = New System.Drawing.Font("Arial", 15.75!)
        Me.btnPedidoVenda.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnPedidoVenda.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnPedidoVenda.Appearance.Options.UseBackColor = True
        Me.btnPedidoVenda.Appearance.Options.UseBorderColor = True
        Me.btnPedidoVenda.Appearance.Options.UseFont = True
        Me.btnPedidoVenda.Appearance.Options.UseForeColor = True
        Me.btnPedidoVenda.Appearance.Options.UseTextOptions = True
        Me.btnPedidoVenda.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnPedidoVenda.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnPedidoVenda.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPedidoVenda.Location = New System.Drawing.Point(16, 336)
        Me.btnPedidoVenda.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnPedidoVenda.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnPedidoVenda.LookAndFeel.UseWindowsXPTheme = True
        Me.btnPedidoVenda.Name = "btnPedidoVenda"
        Me.btnPedidoVenda.Size = New System.Drawing.Size(240, 32)
        Me.btnPedidoVenda.TabIndex = 490
        Me.btnPedidoVenda.Text = "&9. PEDIDO VENDA"
        Me.btnPedidoVenda.Visible = False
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 35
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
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
        Me.BarDockControl1.Size = New System.Drawing.Size(530, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 448)
        Me.BarDockControl2.Size = New System.Drawing.Size(530, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 411)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(530, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 411)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuImpressos.Image.gif")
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
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'lblBarraRodape
        '
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 429)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(530, 19)
        Me.lblBarraRodape.TabIndex = 481
        '
        'FRM_Seletor_Tela_Vendas
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 448)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(300, 300)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Seletor_Tela_Vendas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Seletor de Vendas ::"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Figura_Impressora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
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
    Friend WithEvents lblHFuncao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHEndereco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOk_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFim_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLeft_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRight_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDown_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUP_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMesas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCartoes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelivery As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBalcao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBalcaoTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMesaTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCartaoTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPedidoVenda As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOrcamento As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
