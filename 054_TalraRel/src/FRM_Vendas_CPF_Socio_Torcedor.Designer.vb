<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Vendas_CPF_Socio_Torcedor
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Private components As System.ComponentModel.IContainer
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents txtCPF As Controles.TextoNumerico
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn0_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn6_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn8_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn7_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn4_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn9_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn5_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn3_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFim_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLimpa_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnVolta_Touch As DevExpress.XtraEditors.SimpleButton

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Vendas_CPF_Socio_Torcedor))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PboxPizza = New System.Windows.Forms.PictureBox
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnLimpa_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnVolta_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btn0_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btn6_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btn2_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btn1_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btn8_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btn7_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btn4_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btn9_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btn5_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btn3_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnFim_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.lblCodigoProduto = New System.Windows.Forms.Label
        Me.txtCPF = New Controles.TextoNumerico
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
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl
        CType(Me.PboxPizza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'PboxPizza
        '
        Me.PboxPizza.Location = New System.Drawing.Point(736, -32)
        Me.PboxPizza.Name = "PboxPizza"
        Me.PboxPizza.Size = New System.Drawing.Size(58, 60)
        Me.PboxPizza.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PboxPizza.TabIndex = 369
        Me.PboxPizza.TabStop = False
        Me.PboxPizza.Visible = False
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList3
        '
        Me.ImageList3.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList3.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.lblCodigoProduto)
        Me.Panel1.Controls.Add(Me.txtCPF)
        Me.Panel1.Controls.Add(Me.PboxPizza)
        Me.Panel1.Location = New System.Drawing.Point(9, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(301, 419)
        Me.Panel1.TabIndex = 371
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnLimpa_Touch)
        Me.Panel2.Controls.Add(Me.btnVolta_Touch)
        Me.Panel2.Controls.Add(Me.btn0_Touch)
        Me.Panel2.Controls.Add(Me.btn6_Touch)
        Me.Panel2.Controls.Add(Me.btn2_Touch)
        Me.Panel2.Controls.Add(Me.btn1_Touch)
        Me.Panel2.Controls.Add(Me.btn8_Touch)
        Me.Panel2.Controls.Add(Me.btn7_Touch)
        Me.Panel2.Controls.Add(Me.btn4_Touch)
        Me.Panel2.Controls.Add(Me.btn9_Touch)
        Me.Panel2.Controls.Add(Me.btn5_Touch)
        Me.Panel2.Controls.Add(Me.btn3_Touch)
        Me.Panel2.Controls.Add(Me.btnFim_Touch)
        Me.Panel2.Controls.Add(Me.btnOK_Touch)
        Me.Panel2.Location = New System.Drawing.Point(29, 92)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(246, 322)
        Me.Panel2.TabIndex = 402
        '
        'btnLimpa_Touch
        '
        Me.btnLimpa_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLimpa_Touch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLimpa_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnLimpa_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnLimpa_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnLimpa_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnLimpa_Touch.Appearance.Options.UseBackColor = True
        Me.btnLimpa_Touch.Appearance.Options.UseBorderColor = True
        Me.btnLimpa_Touch.Appearance.Options.UseFont = True
        Me.btnLimpa_Touch.Appearance.Options.UseForeColor = True
        Me.btnLimpa_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnLimpa_Touch.Location = New System.Drawing.Point(155, 189)
        Me.btnLimpa_Touch.Name = "btnLimpa_Touch"
        Me.btnLimpa_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btnLimpa_Touch.TabIndex = 484
        Me.btnLimpa_Touch.Text = "Limpa"
        '
        'btnVolta_Touch
        '
        Me.btnVolta_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnVolta_Touch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnVolta_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnVolta_Touch.Appearance.Font = New System.Drawing.Font("Wingdings 3", 35.0!, System.Drawing.FontStyle.Bold)
        Me.btnVolta_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnVolta_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnVolta_Touch.Appearance.Options.UseBackColor = True
        Me.btnVolta_Touch.Appearance.Options.UseBorderColor = True
        Me.btnVolta_Touch.Appearance.Options.UseFont = True
        Me.btnVolta_Touch.Appearance.Options.UseForeColor = True
        Me.btnVolta_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnVolta_Touch.Image = My.Resources.Resources.seta3
        Me.btnVolta_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnVolta_Touch.Location = New System.Drawing.Point(87, 189)
        Me.btnVolta_Touch.Name = "btnVolta_Touch"
        Me.btnVolta_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btnVolta_Touch.TabIndex = 483
        '
        'btn0_Touch
        '
        Me.btn0_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn0_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn0_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn0_Touch.Appearance.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.btn0_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn0_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btn0_Touch.Appearance.Options.UseBackColor = True
        Me.btn0_Touch.Appearance.Options.UseBorderColor = True
        Me.btn0_Touch.Appearance.Options.UseFont = True
        Me.btn0_Touch.Appearance.Options.UseForeColor = True
        Me.btn0_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn0_Touch.Location = New System.Drawing.Point(17, 189)
        Me.btn0_Touch.Name = "btn0_Touch"
        Me.btn0_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btn0_Touch.TabIndex = 482
        Me.btn0_Touch.Text = "0"
        '
        'btn6_Touch
        '
        Me.btn6_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn6_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn6_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn6_Touch.Appearance.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.btn6_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn6_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btn6_Touch.Appearance.Options.UseBackColor = True
        Me.btn6_Touch.Appearance.Options.UseBorderColor = True
        Me.btn6_Touch.Appearance.Options.UseFont = True
        Me.btn6_Touch.Appearance.Options.UseForeColor = True
        Me.btn6_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn6_Touch.Location = New System.Drawing.Point(157, 65)
        Me.btn6_Touch.Name = "btn6_Touch"
        Me.btn6_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btn6_Touch.TabIndex = 481
        Me.btn6_Touch.Text = "6"
        '
        'btn2_Touch
        '
        Me.btn2_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn2_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn2_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn2_Touch.Appearance.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.btn2_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn2_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btn2_Touch.Appearance.Options.UseBackColor = True
        Me.btn2_Touch.Appearance.Options.UseBorderColor = True
        Me.btn2_Touch.Appearance.Options.UseFont = True
        Me.btn2_Touch.Appearance.Options.UseForeColor = True
        Me.btn2_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn2_Touch.Location = New System.Drawing.Point(87, 127)
        Me.btn2_Touch.Name = "btn2_Touch"
        Me.btn2_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btn2_Touch.TabIndex = 480
        Me.btn2_Touch.Text = "2"
        '
        'btn1_Touch
        '
        Me.btn1_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn1_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn1_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn1_Touch.Appearance.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.btn1_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn1_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btn1_Touch.Appearance.Options.UseBackColor = True
        Me.btn1_Touch.Appearance.Options.UseBorderColor = True
        Me.btn1_Touch.Appearance.Options.UseFont = True
        Me.btn1_Touch.Appearance.Options.UseForeColor = True
        Me.btn1_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn1_Touch.Location = New System.Drawing.Point(17, 127)
        Me.btn1_Touch.Name = "btn1_Touch"
        Me.btn1_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btn1_Touch.TabIndex = 479
        Me.btn1_Touch.Text = "1"
        '
        'btn8_Touch
        '
        Me.btn8_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn8_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn8_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn8_Touch.Appearance.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.btn8_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn8_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btn8_Touch.Appearance.Options.UseBackColor = True
        Me.btn8_Touch.Appearance.Options.UseBorderColor = True
        Me.btn8_Touch.Appearance.Options.UseFont = True
        Me.btn8_Touch.Appearance.Options.UseForeColor = True
        Me.btn8_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn8_Touch.Location = New System.Drawing.Point(87, 3)
        Me.btn8_Touch.Name = "btn8_Touch"
        Me.btn8_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btn8_Touch.TabIndex = 478
        Me.btn8_Touch.Text = "8"
        '
        'btn7_Touch
        '
        Me.btn7_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn7_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn7_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn7_Touch.Appearance.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.btn7_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn7_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btn7_Touch.Appearance.Options.UseBackColor = True
        Me.btn7_Touch.Appearance.Options.UseBorderColor = True
        Me.btn7_Touch.Appearance.Options.UseFont = True
        Me.btn7_Touch.Appearance.Options.UseForeColor = True
        Me.btn7_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn7_Touch.Location = New System.Drawing.Point(17, 3)
        Me.btn7_Touch.Name = "btn7_Touch"
        Me.btn7_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btn7_Touch.TabIndex = 477
        Me.btn7_Touch.Text = "7"
        '
        'btn4_Touch
        '
        Me.btn4_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn4_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn4_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn4_Touch.Appearance.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.btn4_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn4_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btn4_Touch.Appearance.Options.UseBackColor = True
        Me.btn4_Touch.Appearance.Options.UseBorderColor = True
        Me.btn4_Touch.Appearance.Options.UseFont = True
        Me.btn4_Touch.Appearance.Options.UseForeColor = True
        Me.btn4_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn4_Touch.Location = New System.Drawing.Point(17, 65)
        Me.btn4_Touch.Name = "btn4_Touch"
        Me.btn4_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btn4_Touch.TabIndex = 476
        Me.btn4_Touch.Text = "4"
        '
        'btn9_Touch
        '
        Me.btn9_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn9_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn9_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn9_Touch.Appearance.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.btn9_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn9_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btn9_Touch.Appearance.Options.UseBackColor = True
        Me.btn9_Touch.Appearance.Options.UseBorderColor = True
        Me.btn9_Touch.Appearance.Options.UseFont = True
        Me.btn9_Touch.Appearance.Options.UseForeColor = True
        Me.btn9_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn9_Touch.Location = New System.Drawing.Point(157, 3)
        Me.btn9_Touch.Name = "btn9_Touch"
        Me.btn9_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btn9_Touch.TabIndex = 475
        Me.btn9_Touch.Text = "9"
        '
        'btn5_Touch
        '
        Me.btn5_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn5_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn5_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn5_Touch.Appearance.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.btn5_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn5_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btn5_Touch.Appearance.Options.UseBackColor = True
        Me.btn5_Touch.Appearance.Options.UseBorderColor = True
        Me.btn5_Touch.Appearance.Options.UseFont = True
        Me.btn5_Touch.Appearance.Options.UseForeColor = True
        Me.btn5_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn5_Touch.Location = New System.Drawing.Point(87, 65)
        Me.btn5_Touch.Name = "btn5_Touch"
        Me.btn5_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btn5_Touch.TabIndex = 474
        Me.btn5_Touch.Text = "5"
        '
        'btn3_Touch
        '
        Me.btn3_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn3_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn3_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn3_Touch.Appearance.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.btn3_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn3_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btn3_Touch.Appearance.Options.UseBackColor = True
        Me.btn3_Touch.Appearance.Options.UseBorderColor = True
        Me.btn3_Touch.Appearance.Options.UseFont = True
        Me.btn3_Touch.Appearance.Options.UseForeColor = True
        Me.btn3_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn3_Touch.Location = New System.Drawing.Point(157, 127)
        Me.btn3_Touch.Name = "btn3_Touch"
        Me.btn3_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btn3_Touch.TabIndex = 473
        Me.btn3_Touch.Text = "3"
        '
        'btnFim_Touch
        '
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
        Me.btnFim_Touch.Location = New System.Drawing.Point(17, 260)
        Me.btnFim_Touch.Name = "btnFim_Touch"
        Me.btnFim_Touch.Size = New System.Drawing.Size(83, 56)
        Me.btnFim_Touch.TabIndex = 472
        Me.btnFim_Touch.Text = "FIM"
        '
        'btnOK_Touch
        '
        Me.btnOK_Touch.Appearance.BackColor = System.Drawing.Color.Green
        Me.btnOK_Touch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnOK_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnOK_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnOK_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnOK_Touch.Appearance.Options.UseBackColor = True
        Me.btnOK_Touch.Appearance.Options.UseBorderColor = True
        Me.btnOK_Touch.Appearance.Options.UseFont = True
        Me.btnOK_Touch.Appearance.Options.UseForeColor = True
        Me.btnOK_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnOK_Touch.Location = New System.Drawing.Point(136, 260)
        Me.btnOK_Touch.Name = "btnOK_Touch"
        Me.btnOK_Touch.Size = New System.Drawing.Size(83, 56)
        Me.btnOK_Touch.TabIndex = 470
        Me.btnOK_Touch.Text = "&OK"
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.AutoSize = True
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.lblCodigoProduto.Location = New System.Drawing.Point(25, 18)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(244, 19)
        Me.lblCodigoProduto.TabIndex = 371
        Me.lblCodigoProduto.Text = "CPF do Cliente Sócio Torcedor"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCPF
        '
        Me.txtCPF.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCPF.BackColor = System.Drawing.Color.White
        Me.txtCPF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtCPF.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCPF.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCPF.Font = New System.Drawing.Font("Arial", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPF.ForeColor = System.Drawing.Color.Navy
        Me.txtCPF.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
        Me.txtCPF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Manual
        Me.txtCPF.Location = New System.Drawing.Point(29, 44)
        Me.txtCPF.MaxLength = 11
        Me.txtCPF.MostrarMensagem = True
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Size = New System.Drawing.Size(246, 46)
        Me.txtCPF.TabIndex = 370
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
        Me.BarDockControl1.Size = New System.Drawing.Size(320, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 479)
        Me.BarDockControl2.Size = New System.Drawing.Size(320, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 442)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(320, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 442)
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
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 462)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(320, 17)
        Me.lblRodape.TabIndex = 443
        '
        'FRM_Vendas_CPF_Socio_Torcedor
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(320, 479)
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
        Me.Name = "FRM_Vendas_CPF_Socio_Torcedor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Identificação do Sócio Torcedor"
        CType(Me.PboxPizza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents PboxPizza As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
