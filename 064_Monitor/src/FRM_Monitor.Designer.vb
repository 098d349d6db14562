Partial Class FRM_Monitor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Monitor))
        Me.PanelControlPedidos = New DevExpress.XtraEditors.PanelControl()
        Me.pnlPaineis18 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue18 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao18 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada18 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto18 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo18 = New System.Windows.Forms.Label()
        Me.pnlPaineis17 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue17 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao17 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada17 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto17 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo17 = New System.Windows.Forms.Label()
        Me.pnlPaineis12 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue12 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao12 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada12 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto12 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo12 = New System.Windows.Forms.Label()
        Me.pnlPaineis11 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue11 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao11 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada11 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto11 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo11 = New System.Windows.Forms.Label()
        Me.pnlPaineis16 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue16 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao16 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada16 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto16 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo16 = New System.Windows.Forms.Label()
        Me.pnlPaineis15 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue15 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao15 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada15 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto15 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo15 = New System.Windows.Forms.Label()
        Me.pnlPaineis14 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue14 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao14 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada14 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto14 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo14 = New System.Windows.Forms.Label()
        Me.pnlPaineis10 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue10 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao10 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada10 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto10 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo10 = New System.Windows.Forms.Label()
        Me.pnlPaineis9 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue9 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao9 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada9 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto9 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo9 = New System.Windows.Forms.Label()
        Me.pnlPaineis8 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue8 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao8 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada8 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto8 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo8 = New System.Windows.Forms.Label()
        Me.pnlPaineis13 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue13 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao13 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada13 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto13 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo13 = New System.Windows.Forms.Label()
        Me.pnlPaineis7 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue7 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao7 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada7 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto7 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo7 = New System.Windows.Forms.Label()
        Me.pnlPaineis6 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue6 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao6 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada6 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto6 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo6 = New System.Windows.Forms.Label()
        Me.pnlPaineis5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto5 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo5 = New System.Windows.Forms.Label()
        Me.pnlPaineis4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto4 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo4 = New System.Windows.Forms.Label()
        Me.pnlPaineis3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto3 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo3 = New System.Windows.Forms.Label()
        Me.pnlPaineis2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto2 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo2 = New System.Windows.Forms.Label()
        Me.pnlPaineis1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQtdeEntregue1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObservacao1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQtdeSolicitada1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNomeProduto1 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCodigo1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnFim = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRestaurar = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControlPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlPedidos.SuspendLayout()
        CType(Me.pnlPaineis18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis18.SuspendLayout()
        CType(Me.pnlPaineis17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis17.SuspendLayout()
        CType(Me.pnlPaineis12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis12.SuspendLayout()
        CType(Me.pnlPaineis11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis11.SuspendLayout()
        CType(Me.pnlPaineis16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis16.SuspendLayout()
        CType(Me.pnlPaineis15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis15.SuspendLayout()
        CType(Me.pnlPaineis14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis14.SuspendLayout()
        CType(Me.pnlPaineis10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis10.SuspendLayout()
        CType(Me.pnlPaineis9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis9.SuspendLayout()
        CType(Me.pnlPaineis8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis8.SuspendLayout()
        CType(Me.pnlPaineis13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis13.SuspendLayout()
        CType(Me.pnlPaineis7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis7.SuspendLayout()
        CType(Me.pnlPaineis6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis6.SuspendLayout()
        CType(Me.pnlPaineis5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis5.SuspendLayout()
        CType(Me.pnlPaineis4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis4.SuspendLayout()
        CType(Me.pnlPaineis3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis3.SuspendLayout()
        CType(Me.pnlPaineis2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis2.SuspendLayout()
        CType(Me.pnlPaineis1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaineis1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControlPedidos
        '
        Me.PanelControlPedidos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControlPedidos.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControlPedidos.Appearance.Options.UseBackColor = True
        Me.PanelControlPedidos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis18)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis17)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis12)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis11)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis16)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis15)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis14)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis10)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis9)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis8)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis13)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis7)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis6)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis5)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis4)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis3)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis2)
        Me.PanelControlPedidos.Controls.Add(Me.pnlPaineis1)
        Me.PanelControlPedidos.Location = New System.Drawing.Point(8, 8)
        Me.PanelControlPedidos.Name = "PanelControlPedidos"
        Me.PanelControlPedidos.Size = New System.Drawing.Size(900, 716)
        Me.PanelControlPedidos.TabIndex = 1
        Me.PanelControlPedidos.TabStop = True
        '
        'pnlPaineis18
        '
        Me.pnlPaineis18.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis18.Appearance.Options.UseBackColor = True
        Me.pnlPaineis18.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis18.Controls.Add(Me.btnQtdeEntregue18)
        Me.pnlPaineis18.Controls.Add(Me.btnObservacao18)
        Me.pnlPaineis18.Controls.Add(Me.btnQtdeSolicitada18)
        Me.pnlPaineis18.Controls.Add(Me.btnNomeProduto18)
        Me.pnlPaineis18.Controls.Add(Me.lblCodigo18)
        Me.pnlPaineis18.Location = New System.Drawing.Point(622, 626)
        Me.pnlPaineis18.Name = "pnlPaineis18"
        Me.pnlPaineis18.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis18.TabIndex = 41
        Me.pnlPaineis18.TabStop = True
        '
        'btnQtdeEntregue18
        '
        Me.btnQtdeEntregue18.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue18.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue18.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue18.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue18.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue18.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue18.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue18.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue18.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue18.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue18.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue18.Name = "btnQtdeEntregue18"
        Me.btnQtdeEntregue18.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue18.TabIndex = 55
        Me.btnQtdeEntregue18.Text = "09"
        '
        'btnObservacao18
        '
        Me.btnObservacao18.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao18.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao18.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao18.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao18.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao18.Appearance.Options.UseBackColor = True
        Me.btnObservacao18.Appearance.Options.UseBorderColor = True
        Me.btnObservacao18.Appearance.Options.UseFont = True
        Me.btnObservacao18.Appearance.Options.UseForeColor = True
        Me.btnObservacao18.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao18.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao18.Name = "btnObservacao18"
        Me.btnObservacao18.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao18.TabIndex = 46
        Me.btnObservacao18.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada18
        '
        Me.btnQtdeSolicitada18.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada18.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada18.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada18.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada18.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada18.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada18.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada18.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada18.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada18.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada18.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada18.Name = "btnQtdeSolicitada18"
        Me.btnQtdeSolicitada18.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada18.TabIndex = 45
        Me.btnQtdeSolicitada18.Text = "18"
        '
        'btnNomeProduto18
        '
        Me.btnNomeProduto18.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto18.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto18.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto18.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto18.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto18.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto18.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto18.Appearance.Options.UseFont = True
        Me.btnNomeProduto18.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto18.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto18.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto18.Name = "btnNomeProduto18"
        Me.btnNomeProduto18.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto18.TabIndex = 44
        Me.btnNomeProduto18.Text = "[Nome Produto]"
        '
        'lblCodigo18
        '
        Me.lblCodigo18.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo18.Name = "lblCodigo18"
        Me.lblCodigo18.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo18.TabIndex = 34
        Me.lblCodigo18.Text = "lblCodigo01"
        Me.lblCodigo18.Visible = False
        '
        'pnlPaineis17
        '
        Me.pnlPaineis17.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis17.Appearance.Options.UseBackColor = True
        Me.pnlPaineis17.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis17.Controls.Add(Me.btnQtdeEntregue17)
        Me.pnlPaineis17.Controls.Add(Me.btnObservacao17)
        Me.pnlPaineis17.Controls.Add(Me.btnQtdeSolicitada17)
        Me.pnlPaineis17.Controls.Add(Me.btnNomeProduto17)
        Me.pnlPaineis17.Controls.Add(Me.lblCodigo17)
        Me.pnlPaineis17.Location = New System.Drawing.Point(622, 506)
        Me.pnlPaineis17.Name = "pnlPaineis17"
        Me.pnlPaineis17.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis17.TabIndex = 40
        Me.pnlPaineis17.TabStop = True
        '
        'btnQtdeEntregue17
        '
        Me.btnQtdeEntregue17.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue17.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue17.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue17.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue17.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue17.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue17.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue17.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue17.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue17.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue17.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue17.Name = "btnQtdeEntregue17"
        Me.btnQtdeEntregue17.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue17.TabIndex = 54
        Me.btnQtdeEntregue17.Text = "09"
        '
        'btnObservacao17
        '
        Me.btnObservacao17.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao17.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao17.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao17.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao17.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao17.Appearance.Options.UseBackColor = True
        Me.btnObservacao17.Appearance.Options.UseBorderColor = True
        Me.btnObservacao17.Appearance.Options.UseFont = True
        Me.btnObservacao17.Appearance.Options.UseForeColor = True
        Me.btnObservacao17.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao17.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao17.Name = "btnObservacao17"
        Me.btnObservacao17.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao17.TabIndex = 50
        Me.btnObservacao17.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada17
        '
        Me.btnQtdeSolicitada17.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada17.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada17.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada17.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada17.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada17.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada17.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada17.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada17.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada17.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada17.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada17.Name = "btnQtdeSolicitada17"
        Me.btnQtdeSolicitada17.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada17.TabIndex = 45
        Me.btnQtdeSolicitada17.Text = "17"
        '
        'btnNomeProduto17
        '
        Me.btnNomeProduto17.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto17.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto17.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto17.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto17.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto17.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto17.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto17.Appearance.Options.UseFont = True
        Me.btnNomeProduto17.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto17.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto17.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto17.Name = "btnNomeProduto17"
        Me.btnNomeProduto17.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto17.TabIndex = 44
        Me.btnNomeProduto17.Text = "[Nome Produto]"
        '
        'lblCodigo17
        '
        Me.lblCodigo17.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo17.Name = "lblCodigo17"
        Me.lblCodigo17.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo17.TabIndex = 34
        Me.lblCodigo17.Text = "lblCodigo01"
        Me.lblCodigo17.Visible = False
        '
        'pnlPaineis12
        '
        Me.pnlPaineis12.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis12.Appearance.Options.UseBackColor = True
        Me.pnlPaineis12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis12.Controls.Add(Me.btnQtdeEntregue12)
        Me.pnlPaineis12.Controls.Add(Me.btnObservacao12)
        Me.pnlPaineis12.Controls.Add(Me.btnQtdeSolicitada12)
        Me.pnlPaineis12.Controls.Add(Me.btnNomeProduto12)
        Me.pnlPaineis12.Controls.Add(Me.lblCodigo12)
        Me.pnlPaineis12.Location = New System.Drawing.Point(316, 626)
        Me.pnlPaineis12.Name = "pnlPaineis12"
        Me.pnlPaineis12.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis12.TabIndex = 39
        Me.pnlPaineis12.TabStop = True
        '
        'btnQtdeEntregue12
        '
        Me.btnQtdeEntregue12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue12.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue12.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue12.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue12.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue12.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue12.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue12.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue12.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue12.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue12.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue12.Name = "btnQtdeEntregue12"
        Me.btnQtdeEntregue12.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue12.TabIndex = 53
        Me.btnQtdeEntregue12.Text = "09"
        '
        'btnObservacao12
        '
        Me.btnObservacao12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao12.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao12.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao12.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao12.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao12.Appearance.Options.UseBackColor = True
        Me.btnObservacao12.Appearance.Options.UseBorderColor = True
        Me.btnObservacao12.Appearance.Options.UseFont = True
        Me.btnObservacao12.Appearance.Options.UseForeColor = True
        Me.btnObservacao12.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao12.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao12.Name = "btnObservacao12"
        Me.btnObservacao12.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao12.TabIndex = 43
        Me.btnObservacao12.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada12
        '
        Me.btnQtdeSolicitada12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada12.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada12.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada12.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada12.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada12.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada12.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada12.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada12.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada12.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada12.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada12.Name = "btnQtdeSolicitada12"
        Me.btnQtdeSolicitada12.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada12.TabIndex = 45
        Me.btnQtdeSolicitada12.Text = "12"
        '
        'btnNomeProduto12
        '
        Me.btnNomeProduto12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto12.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto12.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto12.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto12.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto12.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto12.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto12.Appearance.Options.UseFont = True
        Me.btnNomeProduto12.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto12.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto12.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto12.Name = "btnNomeProduto12"
        Me.btnNomeProduto12.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto12.TabIndex = 44
        Me.btnNomeProduto12.Text = "[Nome Produto]"
        '
        'lblCodigo12
        '
        Me.lblCodigo12.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo12.Name = "lblCodigo12"
        Me.lblCodigo12.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo12.TabIndex = 34
        Me.lblCodigo12.Text = "lblCodigo01"
        Me.lblCodigo12.Visible = False
        '
        'pnlPaineis11
        '
        Me.pnlPaineis11.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis11.Appearance.Options.UseBackColor = True
        Me.pnlPaineis11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis11.Controls.Add(Me.btnQtdeEntregue11)
        Me.pnlPaineis11.Controls.Add(Me.btnObservacao11)
        Me.pnlPaineis11.Controls.Add(Me.btnQtdeSolicitada11)
        Me.pnlPaineis11.Controls.Add(Me.btnNomeProduto11)
        Me.pnlPaineis11.Controls.Add(Me.lblCodigo11)
        Me.pnlPaineis11.Location = New System.Drawing.Point(316, 506)
        Me.pnlPaineis11.Name = "pnlPaineis11"
        Me.pnlPaineis11.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis11.TabIndex = 38
        Me.pnlPaineis11.TabStop = True
        '
        'btnQtdeEntregue11
        '
        Me.btnQtdeEntregue11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue11.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue11.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue11.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue11.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue11.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue11.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue11.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue11.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue11.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue11.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue11.Name = "btnQtdeEntregue11"
        Me.btnQtdeEntregue11.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue11.TabIndex = 52
        Me.btnQtdeEntregue11.Text = "09"
        '
        'btnObservacao11
        '
        Me.btnObservacao11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao11.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao11.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao11.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao11.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao11.Appearance.Options.UseBackColor = True
        Me.btnObservacao11.Appearance.Options.UseBorderColor = True
        Me.btnObservacao11.Appearance.Options.UseFont = True
        Me.btnObservacao11.Appearance.Options.UseForeColor = True
        Me.btnObservacao11.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao11.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao11.Name = "btnObservacao11"
        Me.btnObservacao11.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao11.TabIndex = 49
        Me.btnObservacao11.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada11
        '
        Me.btnQtdeSolicitada11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada11.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada11.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada11.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada11.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada11.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada11.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada11.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada11.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada11.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada11.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada11.Name = "btnQtdeSolicitada11"
        Me.btnQtdeSolicitada11.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada11.TabIndex = 45
        Me.btnQtdeSolicitada11.Text = "11"
        '
        'btnNomeProduto11
        '
        Me.btnNomeProduto11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto11.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto11.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto11.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto11.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto11.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto11.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto11.Appearance.Options.UseFont = True
        Me.btnNomeProduto11.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto11.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto11.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto11.Name = "btnNomeProduto11"
        Me.btnNomeProduto11.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto11.TabIndex = 44
        Me.btnNomeProduto11.Text = "[Nome Produto]"
        '
        'lblCodigo11
        '
        Me.lblCodigo11.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo11.Name = "lblCodigo11"
        Me.lblCodigo11.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo11.TabIndex = 34
        Me.lblCodigo11.Text = "lblCodigo01"
        Me.lblCodigo11.Visible = False
        '
        'pnlPaineis16
        '
        Me.pnlPaineis16.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis16.Appearance.Options.UseBackColor = True
        Me.pnlPaineis16.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis16.Controls.Add(Me.btnQtdeEntregue16)
        Me.pnlPaineis16.Controls.Add(Me.btnObservacao16)
        Me.pnlPaineis16.Controls.Add(Me.btnQtdeSolicitada16)
        Me.pnlPaineis16.Controls.Add(Me.btnNomeProduto16)
        Me.pnlPaineis16.Controls.Add(Me.lblCodigo16)
        Me.pnlPaineis16.Location = New System.Drawing.Point(622, 378)
        Me.pnlPaineis16.Name = "pnlPaineis16"
        Me.pnlPaineis16.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis16.TabIndex = 37
        Me.pnlPaineis16.TabStop = True
        '
        'btnQtdeEntregue16
        '
        Me.btnQtdeEntregue16.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue16.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue16.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue16.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue16.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue16.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue16.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue16.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue16.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue16.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue16.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue16.Name = "btnQtdeEntregue16"
        Me.btnQtdeEntregue16.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue16.TabIndex = 45
        Me.btnQtdeEntregue16.Text = "09"
        '
        'btnObservacao16
        '
        Me.btnObservacao16.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao16.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao16.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao16.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao16.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao16.Appearance.Options.UseBackColor = True
        Me.btnObservacao16.Appearance.Options.UseBorderColor = True
        Me.btnObservacao16.Appearance.Options.UseFont = True
        Me.btnObservacao16.Appearance.Options.UseForeColor = True
        Me.btnObservacao16.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao16.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao16.Name = "btnObservacao16"
        Me.btnObservacao16.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao16.TabIndex = 47
        Me.btnObservacao16.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada16
        '
        Me.btnQtdeSolicitada16.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada16.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada16.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada16.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada16.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada16.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada16.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada16.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada16.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada16.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada16.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada16.Name = "btnQtdeSolicitada16"
        Me.btnQtdeSolicitada16.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada16.TabIndex = 45
        Me.btnQtdeSolicitada16.Text = "16"
        '
        'btnNomeProduto16
        '
        Me.btnNomeProduto16.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto16.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto16.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto16.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto16.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto16.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto16.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto16.Appearance.Options.UseFont = True
        Me.btnNomeProduto16.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto16.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto16.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto16.Name = "btnNomeProduto16"
        Me.btnNomeProduto16.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto16.TabIndex = 44
        Me.btnNomeProduto16.Text = "[Nome Produto]"
        '
        'lblCodigo16
        '
        Me.lblCodigo16.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo16.Name = "lblCodigo16"
        Me.lblCodigo16.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo16.TabIndex = 34
        Me.lblCodigo16.Text = "lblCodigo01"
        Me.lblCodigo16.Visible = False
        '
        'pnlPaineis15
        '
        Me.pnlPaineis15.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis15.Appearance.Options.UseBackColor = True
        Me.pnlPaineis15.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis15.Controls.Add(Me.btnQtdeEntregue15)
        Me.pnlPaineis15.Controls.Add(Me.btnObservacao15)
        Me.pnlPaineis15.Controls.Add(Me.btnQtdeSolicitada15)
        Me.pnlPaineis15.Controls.Add(Me.btnNomeProduto15)
        Me.pnlPaineis15.Controls.Add(Me.lblCodigo15)
        Me.pnlPaineis15.Location = New System.Drawing.Point(622, 254)
        Me.pnlPaineis15.Name = "pnlPaineis15"
        Me.pnlPaineis15.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis15.TabIndex = 36
        Me.pnlPaineis15.TabStop = True
        '
        'btnQtdeEntregue15
        '
        Me.btnQtdeEntregue15.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue15.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue15.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue15.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue15.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue15.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue15.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue15.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue15.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue15.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue15.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue15.Name = "btnQtdeEntregue15"
        Me.btnQtdeEntregue15.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue15.TabIndex = 48
        Me.btnQtdeEntregue15.Text = "09"
        '
        'btnObservacao15
        '
        Me.btnObservacao15.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao15.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao15.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao15.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao15.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao15.Appearance.Options.UseBackColor = True
        Me.btnObservacao15.Appearance.Options.UseBorderColor = True
        Me.btnObservacao15.Appearance.Options.UseFont = True
        Me.btnObservacao15.Appearance.Options.UseForeColor = True
        Me.btnObservacao15.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao15.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao15.Name = "btnObservacao15"
        Me.btnObservacao15.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao15.TabIndex = 48
        Me.btnObservacao15.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada15
        '
        Me.btnQtdeSolicitada15.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada15.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada15.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada15.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada15.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada15.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada15.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada15.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada15.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada15.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada15.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada15.Name = "btnQtdeSolicitada15"
        Me.btnQtdeSolicitada15.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada15.TabIndex = 45
        Me.btnQtdeSolicitada15.Text = "15"
        '
        'btnNomeProduto15
        '
        Me.btnNomeProduto15.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto15.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto15.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto15.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto15.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto15.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto15.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto15.Appearance.Options.UseFont = True
        Me.btnNomeProduto15.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto15.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto15.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto15.Name = "btnNomeProduto15"
        Me.btnNomeProduto15.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto15.TabIndex = 44
        Me.btnNomeProduto15.Text = "[Nome Produto]"
        '
        'lblCodigo15
        '
        Me.lblCodigo15.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo15.Name = "lblCodigo15"
        Me.lblCodigo15.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo15.TabIndex = 33
        Me.lblCodigo15.Text = "lblCodigo01"
        Me.lblCodigo15.Visible = False
        '
        'pnlPaineis14
        '
        Me.pnlPaineis14.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis14.Appearance.Options.UseBackColor = True
        Me.pnlPaineis14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis14.Controls.Add(Me.btnQtdeEntregue14)
        Me.pnlPaineis14.Controls.Add(Me.btnObservacao14)
        Me.pnlPaineis14.Controls.Add(Me.btnQtdeSolicitada14)
        Me.pnlPaineis14.Controls.Add(Me.btnNomeProduto14)
        Me.pnlPaineis14.Controls.Add(Me.lblCodigo14)
        Me.pnlPaineis14.Location = New System.Drawing.Point(622, 130)
        Me.pnlPaineis14.Name = "pnlPaineis14"
        Me.pnlPaineis14.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis14.TabIndex = 35
        Me.pnlPaineis14.TabStop = True
        '
        'btnQtdeEntregue14
        '
        Me.btnQtdeEntregue14.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue14.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue14.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue14.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue14.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue14.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue14.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue14.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue14.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue14.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue14.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue14.Name = "btnQtdeEntregue14"
        Me.btnQtdeEntregue14.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue14.TabIndex = 49
        Me.btnQtdeEntregue14.Text = "09"
        '
        'btnObservacao14
        '
        Me.btnObservacao14.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao14.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao14.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao14.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao14.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao14.Appearance.Options.UseBackColor = True
        Me.btnObservacao14.Appearance.Options.UseBorderColor = True
        Me.btnObservacao14.Appearance.Options.UseFont = True
        Me.btnObservacao14.Appearance.Options.UseForeColor = True
        Me.btnObservacao14.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao14.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao14.Name = "btnObservacao14"
        Me.btnObservacao14.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao14.TabIndex = 43
        Me.btnObservacao14.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada14
        '
        Me.btnQtdeSolicitada14.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada14.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada14.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada14.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada14.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada14.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada14.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada14.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada14.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada14.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada14.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada14.Name = "btnQtdeSolicitada14"
        Me.btnQtdeSolicitada14.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada14.TabIndex = 45
        Me.btnQtdeSolicitada14.Text = "14"
        '
        'btnNomeProduto14
        '
        Me.btnNomeProduto14.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto14.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto14.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto14.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto14.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto14.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto14.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto14.Appearance.Options.UseFont = True
        Me.btnNomeProduto14.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto14.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto14.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto14.Name = "btnNomeProduto14"
        Me.btnNomeProduto14.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto14.TabIndex = 44
        Me.btnNomeProduto14.Text = "[Nome Produto]"
        '
        'lblCodigo14
        '
        Me.lblCodigo14.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo14.Name = "lblCodigo14"
        Me.lblCodigo14.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo14.TabIndex = 32
        Me.lblCodigo14.Text = "lblCodigo01"
        Me.lblCodigo14.Visible = False
        '
        'pnlPaineis10
        '
        Me.pnlPaineis10.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis10.Appearance.Options.UseBackColor = True
        Me.pnlPaineis10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis10.Controls.Add(Me.btnQtdeEntregue10)
        Me.pnlPaineis10.Controls.Add(Me.btnObservacao10)
        Me.pnlPaineis10.Controls.Add(Me.btnQtdeSolicitada10)
        Me.pnlPaineis10.Controls.Add(Me.btnNomeProduto10)
        Me.pnlPaineis10.Controls.Add(Me.lblCodigo10)
        Me.pnlPaineis10.Location = New System.Drawing.Point(316, 378)
        Me.pnlPaineis10.Name = "pnlPaineis10"
        Me.pnlPaineis10.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis10.TabIndex = 34
        Me.pnlPaineis10.TabStop = True
        '
        'btnQtdeEntregue10
        '
        Me.btnQtdeEntregue10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue10.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue10.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue10.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue10.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue10.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue10.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue10.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue10.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue10.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue10.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue10.Name = "btnQtdeEntregue10"
        Me.btnQtdeEntregue10.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue10.TabIndex = 50
        Me.btnQtdeEntregue10.Text = "09"
        '
        'btnObservacao10
        '
        Me.btnObservacao10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao10.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao10.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao10.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao10.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao10.Appearance.Options.UseBackColor = True
        Me.btnObservacao10.Appearance.Options.UseBorderColor = True
        Me.btnObservacao10.Appearance.Options.UseFont = True
        Me.btnObservacao10.Appearance.Options.UseForeColor = True
        Me.btnObservacao10.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao10.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao10.Name = "btnObservacao10"
        Me.btnObservacao10.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao10.TabIndex = 46
        Me.btnObservacao10.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada10
        '
        Me.btnQtdeSolicitada10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada10.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada10.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada10.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada10.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada10.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada10.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada10.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada10.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada10.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada10.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada10.Name = "btnQtdeSolicitada10"
        Me.btnQtdeSolicitada10.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada10.TabIndex = 45
        Me.btnQtdeSolicitada10.Text = "10"
        '
        'btnNomeProduto10
        '
        Me.btnNomeProduto10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto10.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto10.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto10.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto10.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto10.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto10.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto10.Appearance.Options.UseFont = True
        Me.btnNomeProduto10.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto10.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto10.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto10.Name = "btnNomeProduto10"
        Me.btnNomeProduto10.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto10.TabIndex = 44
        Me.btnNomeProduto10.Text = "[Nome Produto]"
        '
        'lblCodigo10
        '
        Me.lblCodigo10.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo10.Name = "lblCodigo10"
        Me.lblCodigo10.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo10.TabIndex = 34
        Me.lblCodigo10.Text = "lblCodigo01"
        Me.lblCodigo10.Visible = False
        '
        'pnlPaineis9
        '
        Me.pnlPaineis9.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis9.Appearance.Options.UseBackColor = True
        Me.pnlPaineis9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis9.Controls.Add(Me.btnQtdeEntregue9)
        Me.pnlPaineis9.Controls.Add(Me.btnObservacao9)
        Me.pnlPaineis9.Controls.Add(Me.btnQtdeSolicitada9)
        Me.pnlPaineis9.Controls.Add(Me.btnNomeProduto9)
        Me.pnlPaineis9.Controls.Add(Me.lblCodigo9)
        Me.pnlPaineis9.Location = New System.Drawing.Point(316, 254)
        Me.pnlPaineis9.Name = "pnlPaineis9"
        Me.pnlPaineis9.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis9.TabIndex = 33
        Me.pnlPaineis9.TabStop = True
        '
        'btnQtdeEntregue9
        '
        Me.btnQtdeEntregue9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue9.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue9.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue9.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue9.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue9.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue9.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue9.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue9.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue9.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue9.Name = "btnQtdeEntregue9"
        Me.btnQtdeEntregue9.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue9.TabIndex = 45
        Me.btnQtdeEntregue9.Text = "09"
        '
        'btnObservacao9
        '
        Me.btnObservacao9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao9.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao9.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao9.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao9.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao9.Appearance.Options.UseBackColor = True
        Me.btnObservacao9.Appearance.Options.UseBorderColor = True
        Me.btnObservacao9.Appearance.Options.UseFont = True
        Me.btnObservacao9.Appearance.Options.UseForeColor = True
        Me.btnObservacao9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao9.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao9.Name = "btnObservacao9"
        Me.btnObservacao9.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao9.TabIndex = 47
        Me.btnObservacao9.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada9
        '
        Me.btnQtdeSolicitada9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada9.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada9.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada9.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada9.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada9.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada9.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada9.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada9.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada9.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada9.Name = "btnQtdeSolicitada9"
        Me.btnQtdeSolicitada9.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada9.TabIndex = 45
        Me.btnQtdeSolicitada9.Text = "9"
        '
        'btnNomeProduto9
        '
        Me.btnNomeProduto9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto9.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto9.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto9.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto9.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto9.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto9.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto9.Appearance.Options.UseFont = True
        Me.btnNomeProduto9.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto9.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto9.Name = "btnNomeProduto9"
        Me.btnNomeProduto9.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto9.TabIndex = 44
        Me.btnNomeProduto9.Text = "[Nome Produto]"
        '
        'lblCodigo9
        '
        Me.lblCodigo9.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo9.Name = "lblCodigo9"
        Me.lblCodigo9.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo9.TabIndex = 33
        Me.lblCodigo9.Text = "lblCodigo01"
        Me.lblCodigo9.Visible = False
        '
        'pnlPaineis8
        '
        Me.pnlPaineis8.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis8.Appearance.Options.UseBackColor = True
        Me.pnlPaineis8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis8.Controls.Add(Me.btnQtdeEntregue8)
        Me.pnlPaineis8.Controls.Add(Me.btnObservacao8)
        Me.pnlPaineis8.Controls.Add(Me.btnQtdeSolicitada8)
        Me.pnlPaineis8.Controls.Add(Me.btnNomeProduto8)
        Me.pnlPaineis8.Controls.Add(Me.lblCodigo8)
        Me.pnlPaineis8.Location = New System.Drawing.Point(316, 130)
        Me.pnlPaineis8.Name = "pnlPaineis8"
        Me.pnlPaineis8.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis8.TabIndex = 32
        Me.pnlPaineis8.TabStop = True
        '
        'btnQtdeEntregue8
        '
        Me.btnQtdeEntregue8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue8.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue8.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue8.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue8.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue8.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue8.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue8.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue8.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue8.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue8.Name = "btnQtdeEntregue8"
        Me.btnQtdeEntregue8.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue8.TabIndex = 48
        Me.btnQtdeEntregue8.Text = "09"
        '
        'btnObservacao8
        '
        Me.btnObservacao8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao8.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao8.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao8.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao8.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao8.Appearance.Options.UseBackColor = True
        Me.btnObservacao8.Appearance.Options.UseBorderColor = True
        Me.btnObservacao8.Appearance.Options.UseFont = True
        Me.btnObservacao8.Appearance.Options.UseForeColor = True
        Me.btnObservacao8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao8.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao8.Name = "btnObservacao8"
        Me.btnObservacao8.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao8.TabIndex = 46
        Me.btnObservacao8.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada8
        '
        Me.btnQtdeSolicitada8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada8.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada8.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada8.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada8.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada8.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada8.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada8.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada8.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada8.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada8.Name = "btnQtdeSolicitada8"
        Me.btnQtdeSolicitada8.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada8.TabIndex = 44
        Me.btnQtdeSolicitada8.Text = "8"
        '
        'btnNomeProduto8
        '
        Me.btnNomeProduto8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto8.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto8.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto8.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto8.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto8.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto8.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto8.Appearance.Options.UseFont = True
        Me.btnNomeProduto8.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto8.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto8.Name = "btnNomeProduto8"
        Me.btnNomeProduto8.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto8.TabIndex = 43
        Me.btnNomeProduto8.Text = "[Nome Produto]"
        '
        'lblCodigo8
        '
        Me.lblCodigo8.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo8.Name = "lblCodigo8"
        Me.lblCodigo8.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo8.TabIndex = 32
        Me.lblCodigo8.Text = "lblCodigo01"
        Me.lblCodigo8.Visible = False
        '
        'pnlPaineis13
        '
        Me.pnlPaineis13.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis13.Appearance.Options.UseBackColor = True
        Me.pnlPaineis13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis13.Controls.Add(Me.btnQtdeEntregue13)
        Me.pnlPaineis13.Controls.Add(Me.btnObservacao13)
        Me.pnlPaineis13.Controls.Add(Me.btnQtdeSolicitada13)
        Me.pnlPaineis13.Controls.Add(Me.btnNomeProduto13)
        Me.pnlPaineis13.Controls.Add(Me.lblCodigo13)
        Me.pnlPaineis13.Location = New System.Drawing.Point(622, 6)
        Me.pnlPaineis13.Name = "pnlPaineis13"
        Me.pnlPaineis13.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis13.TabIndex = 31
        Me.pnlPaineis13.TabStop = True
        '
        'btnQtdeEntregue13
        '
        Me.btnQtdeEntregue13.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue13.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue13.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue13.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue13.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue13.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue13.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue13.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue13.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue13.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue13.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue13.Name = "btnQtdeEntregue13"
        Me.btnQtdeEntregue13.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue13.TabIndex = 46
        Me.btnQtdeEntregue13.Text = "09"
        '
        'btnObservacao13
        '
        Me.btnObservacao13.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao13.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao13.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao13.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao13.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao13.Appearance.Options.UseBackColor = True
        Me.btnObservacao13.Appearance.Options.UseBorderColor = True
        Me.btnObservacao13.Appearance.Options.UseFont = True
        Me.btnObservacao13.Appearance.Options.UseForeColor = True
        Me.btnObservacao13.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao13.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao13.Name = "btnObservacao13"
        Me.btnObservacao13.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao13.TabIndex = 43
        Me.btnObservacao13.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada13
        '
        Me.btnQtdeSolicitada13.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada13.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada13.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada13.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada13.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada13.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada13.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada13.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada13.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada13.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada13.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada13.Name = "btnQtdeSolicitada13"
        Me.btnQtdeSolicitada13.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada13.TabIndex = 44
        Me.btnQtdeSolicitada13.Text = "13"
        '
        'btnNomeProduto13
        '
        Me.btnNomeProduto13.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto13.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto13.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto13.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto13.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto13.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto13.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto13.Appearance.Options.UseFont = True
        Me.btnNomeProduto13.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto13.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto13.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto13.Name = "btnNomeProduto13"
        Me.btnNomeProduto13.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto13.TabIndex = 43
        Me.btnNomeProduto13.Text = "[Nome Produto]"
        '
        'lblCodigo13
        '
        Me.lblCodigo13.Location = New System.Drawing.Point(86, 19)
        Me.lblCodigo13.Name = "lblCodigo13"
        Me.lblCodigo13.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo13.TabIndex = 31
        Me.lblCodigo13.Text = "lblCodigo01"
        Me.lblCodigo13.Visible = False
        '
        'pnlPaineis7
        '
        Me.pnlPaineis7.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis7.Appearance.Options.UseBackColor = True
        Me.pnlPaineis7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis7.Controls.Add(Me.btnQtdeEntregue7)
        Me.pnlPaineis7.Controls.Add(Me.btnObservacao7)
        Me.pnlPaineis7.Controls.Add(Me.btnQtdeSolicitada7)
        Me.pnlPaineis7.Controls.Add(Me.btnNomeProduto7)
        Me.pnlPaineis7.Controls.Add(Me.lblCodigo7)
        Me.pnlPaineis7.Location = New System.Drawing.Point(316, 6)
        Me.pnlPaineis7.Name = "pnlPaineis7"
        Me.pnlPaineis7.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis7.TabIndex = 30
        Me.pnlPaineis7.TabStop = True
        '
        'btnQtdeEntregue7
        '
        Me.btnQtdeEntregue7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue7.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue7.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue7.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue7.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue7.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue7.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue7.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue7.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue7.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue7.Name = "btnQtdeEntregue7"
        Me.btnQtdeEntregue7.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue7.TabIndex = 45
        Me.btnQtdeEntregue7.Text = "09"
        '
        'btnObservacao7
        '
        Me.btnObservacao7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao7.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao7.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao7.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao7.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao7.Appearance.Options.UseBackColor = True
        Me.btnObservacao7.Appearance.Options.UseBorderColor = True
        Me.btnObservacao7.Appearance.Options.UseFont = True
        Me.btnObservacao7.Appearance.Options.UseForeColor = True
        Me.btnObservacao7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao7.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao7.Name = "btnObservacao7"
        Me.btnObservacao7.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao7.TabIndex = 44
        Me.btnObservacao7.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada7
        '
        Me.btnQtdeSolicitada7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada7.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada7.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada7.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada7.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada7.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada7.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada7.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada7.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada7.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada7.Name = "btnQtdeSolicitada7"
        Me.btnQtdeSolicitada7.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada7.TabIndex = 44
        Me.btnQtdeSolicitada7.Text = "7"
        '
        'btnNomeProduto7
        '
        Me.btnNomeProduto7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto7.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto7.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto7.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto7.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto7.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto7.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto7.Appearance.Options.UseFont = True
        Me.btnNomeProduto7.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto7.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto7.Name = "btnNomeProduto7"
        Me.btnNomeProduto7.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto7.TabIndex = 42
        Me.btnNomeProduto7.Text = "[Nome Produto]"
        '
        'lblCodigo7
        '
        Me.lblCodigo7.Location = New System.Drawing.Point(86, 25)
        Me.lblCodigo7.Name = "lblCodigo7"
        Me.lblCodigo7.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo7.TabIndex = 31
        Me.lblCodigo7.Text = "lblCodigo01"
        Me.lblCodigo7.Visible = False
        '
        'pnlPaineis6
        '
        Me.pnlPaineis6.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis6.Appearance.Options.UseBackColor = True
        Me.pnlPaineis6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis6.Controls.Add(Me.btnQtdeEntregue6)
        Me.pnlPaineis6.Controls.Add(Me.btnObservacao6)
        Me.pnlPaineis6.Controls.Add(Me.btnQtdeSolicitada6)
        Me.pnlPaineis6.Controls.Add(Me.btnNomeProduto6)
        Me.pnlPaineis6.Controls.Add(Me.lblCodigo6)
        Me.pnlPaineis6.Location = New System.Drawing.Point(10, 626)
        Me.pnlPaineis6.Name = "pnlPaineis6"
        Me.pnlPaineis6.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis6.TabIndex = 29
        Me.pnlPaineis6.TabStop = True
        '
        'btnQtdeEntregue6
        '
        Me.btnQtdeEntregue6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue6.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue6.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue6.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue6.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue6.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue6.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue6.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue6.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue6.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue6.Name = "btnQtdeEntregue6"
        Me.btnQtdeEntregue6.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue6.TabIndex = 49
        Me.btnQtdeEntregue6.Text = "09"
        '
        'btnObservacao6
        '
        Me.btnObservacao6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao6.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao6.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao6.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao6.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao6.Appearance.Options.UseBackColor = True
        Me.btnObservacao6.Appearance.Options.UseBorderColor = True
        Me.btnObservacao6.Appearance.Options.UseFont = True
        Me.btnObservacao6.Appearance.Options.UseForeColor = True
        Me.btnObservacao6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao6.Location = New System.Drawing.Point(8, 49)
        Me.btnObservacao6.Name = "btnObservacao6"
        Me.btnObservacao6.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao6.TabIndex = 51
        Me.btnObservacao6.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada6
        '
        Me.btnQtdeSolicitada6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada6.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada6.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada6.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada6.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada6.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada6.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada6.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada6.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada6.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada6.Name = "btnQtdeSolicitada6"
        Me.btnQtdeSolicitada6.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada6.TabIndex = 45
        Me.btnQtdeSolicitada6.Text = "6"
        '
        'btnNomeProduto6
        '
        Me.btnNomeProduto6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto6.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto6.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto6.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto6.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto6.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto6.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto6.Appearance.Options.UseFont = True
        Me.btnNomeProduto6.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto6.Location = New System.Drawing.Point(8, 8)
        Me.btnNomeProduto6.Name = "btnNomeProduto6"
        Me.btnNomeProduto6.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto6.TabIndex = 44
        Me.btnNomeProduto6.Text = "[Nome Produto]"
        '
        'lblCodigo6
        '
        Me.lblCodigo6.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo6.Name = "lblCodigo6"
        Me.lblCodigo6.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo6.TabIndex = 34
        Me.lblCodigo6.Text = "lblCodigo01"
        Me.lblCodigo6.Visible = False
        '
        'pnlPaineis5
        '
        Me.pnlPaineis5.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis5.Appearance.Options.UseBackColor = True
        Me.pnlPaineis5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis5.Controls.Add(Me.btnQtdeEntregue5)
        Me.pnlPaineis5.Controls.Add(Me.btnObservacao5)
        Me.pnlPaineis5.Controls.Add(Me.btnQtdeSolicitada5)
        Me.pnlPaineis5.Controls.Add(Me.btnNomeProduto5)
        Me.pnlPaineis5.Controls.Add(Me.lblCodigo5)
        Me.pnlPaineis5.Location = New System.Drawing.Point(10, 506)
        Me.pnlPaineis5.Name = "pnlPaineis5"
        Me.pnlPaineis5.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis5.TabIndex = 28
        Me.pnlPaineis5.TabStop = True
        '
        'btnQtdeEntregue5
        '
        Me.btnQtdeEntregue5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue5.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue5.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue5.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue5.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue5.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue5.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue5.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue5.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue5.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue5.Name = "btnQtdeEntregue5"
        Me.btnQtdeEntregue5.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue5.TabIndex = 47
        Me.btnQtdeEntregue5.Text = "09"
        '
        'btnObservacao5
        '
        Me.btnObservacao5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao5.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao5.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao5.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao5.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao5.Appearance.Options.UseBackColor = True
        Me.btnObservacao5.Appearance.Options.UseBorderColor = True
        Me.btnObservacao5.Appearance.Options.UseFont = True
        Me.btnObservacao5.Appearance.Options.UseForeColor = True
        Me.btnObservacao5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao5.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao5.Name = "btnObservacao5"
        Me.btnObservacao5.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao5.TabIndex = 48
        Me.btnObservacao5.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada5
        '
        Me.btnQtdeSolicitada5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada5.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada5.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada5.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada5.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada5.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada5.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada5.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada5.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada5.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada5.Name = "btnQtdeSolicitada5"
        Me.btnQtdeSolicitada5.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada5.TabIndex = 45
        Me.btnQtdeSolicitada5.Text = "5"
        '
        'btnNomeProduto5
        '
        Me.btnNomeProduto5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto5.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto5.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto5.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto5.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto5.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto5.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto5.Appearance.Options.UseFont = True
        Me.btnNomeProduto5.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto5.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto5.Name = "btnNomeProduto5"
        Me.btnNomeProduto5.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto5.TabIndex = 44
        Me.btnNomeProduto5.Text = "[Nome Produto]"
        '
        'lblCodigo5
        '
        Me.lblCodigo5.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo5.Name = "lblCodigo5"
        Me.lblCodigo5.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo5.TabIndex = 34
        Me.lblCodigo5.Text = "lblCodigo01"
        Me.lblCodigo5.Visible = False
        '
        'pnlPaineis4
        '
        Me.pnlPaineis4.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis4.Appearance.Options.UseBackColor = True
        Me.pnlPaineis4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis4.Controls.Add(Me.btnQtdeEntregue4)
        Me.pnlPaineis4.Controls.Add(Me.btnObservacao4)
        Me.pnlPaineis4.Controls.Add(Me.btnQtdeSolicitada4)
        Me.pnlPaineis4.Controls.Add(Me.btnNomeProduto4)
        Me.pnlPaineis4.Controls.Add(Me.lblCodigo4)
        Me.pnlPaineis4.Location = New System.Drawing.Point(10, 378)
        Me.pnlPaineis4.Name = "pnlPaineis4"
        Me.pnlPaineis4.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis4.TabIndex = 27
        Me.pnlPaineis4.TabStop = True
        '
        'btnQtdeEntregue4
        '
        Me.btnQtdeEntregue4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue4.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue4.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue4.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue4.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue4.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue4.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue4.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue4.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue4.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue4.Name = "btnQtdeEntregue4"
        Me.btnQtdeEntregue4.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue4.TabIndex = 49
        Me.btnQtdeEntregue4.Text = "09"
        '
        'btnObservacao4
        '
        Me.btnObservacao4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao4.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao4.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao4.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao4.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao4.Appearance.Options.UseBackColor = True
        Me.btnObservacao4.Appearance.Options.UseBorderColor = True
        Me.btnObservacao4.Appearance.Options.UseFont = True
        Me.btnObservacao4.Appearance.Options.UseForeColor = True
        Me.btnObservacao4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao4.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao4.Name = "btnObservacao4"
        Me.btnObservacao4.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao4.TabIndex = 43
        Me.btnObservacao4.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada4
        '
        Me.btnQtdeSolicitada4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada4.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada4.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada4.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada4.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada4.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada4.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada4.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada4.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada4.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada4.Name = "btnQtdeSolicitada4"
        Me.btnQtdeSolicitada4.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada4.TabIndex = 45
        Me.btnQtdeSolicitada4.Text = "4"
        '
        'btnNomeProduto4
        '
        Me.btnNomeProduto4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto4.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto4.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto4.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto4.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto4.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto4.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto4.Appearance.Options.UseFont = True
        Me.btnNomeProduto4.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto4.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto4.Name = "btnNomeProduto4"
        Me.btnNomeProduto4.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto4.TabIndex = 44
        Me.btnNomeProduto4.Text = "[Nome Produto]"
        '
        'lblCodigo4
        '
        Me.lblCodigo4.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo4.Name = "lblCodigo4"
        Me.lblCodigo4.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo4.TabIndex = 34
        Me.lblCodigo4.Text = "lblCodigo01"
        Me.lblCodigo4.Visible = False
        '
        'pnlPaineis3
        '
        Me.pnlPaineis3.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis3.Appearance.Options.UseBackColor = True
        Me.pnlPaineis3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis3.Controls.Add(Me.btnQtdeEntregue3)
        Me.pnlPaineis3.Controls.Add(Me.btnObservacao3)
        Me.pnlPaineis3.Controls.Add(Me.btnQtdeSolicitada3)
        Me.pnlPaineis3.Controls.Add(Me.btnNomeProduto3)
        Me.pnlPaineis3.Controls.Add(Me.lblCodigo3)
        Me.pnlPaineis3.Location = New System.Drawing.Point(10, 254)
        Me.pnlPaineis3.Name = "pnlPaineis3"
        Me.pnlPaineis3.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis3.TabIndex = 26
        Me.pnlPaineis3.TabStop = True
        '
        'btnQtdeEntregue3
        '
        Me.btnQtdeEntregue3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue3.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue3.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue3.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue3.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue3.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue3.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue3.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue3.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue3.Name = "btnQtdeEntregue3"
        Me.btnQtdeEntregue3.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue3.TabIndex = 50
        Me.btnQtdeEntregue3.Text = "09"
        '
        'btnObservacao3
        '
        Me.btnObservacao3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao3.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao3.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao3.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao3.Appearance.Options.UseBackColor = True
        Me.btnObservacao3.Appearance.Options.UseBorderColor = True
        Me.btnObservacao3.Appearance.Options.UseFont = True
        Me.btnObservacao3.Appearance.Options.UseForeColor = True
        Me.btnObservacao3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao3.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao3.Name = "btnObservacao3"
        Me.btnObservacao3.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao3.TabIndex = 46
        Me.btnObservacao3.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada3
        '
        Me.btnQtdeSolicitada3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada3.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada3.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada3.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada3.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada3.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada3.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada3.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada3.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada3.Name = "btnQtdeSolicitada3"
        Me.btnQtdeSolicitada3.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada3.TabIndex = 45
        Me.btnQtdeSolicitada3.Text = "3"
        '
        'btnNomeProduto3
        '
        Me.btnNomeProduto3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto3.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto3.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto3.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto3.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto3.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto3.Appearance.Options.UseFont = True
        Me.btnNomeProduto3.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto3.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto3.Name = "btnNomeProduto3"
        Me.btnNomeProduto3.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto3.TabIndex = 44
        Me.btnNomeProduto3.Text = "[Nome Produto]"
        '
        'lblCodigo3
        '
        Me.lblCodigo3.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo3.Name = "lblCodigo3"
        Me.lblCodigo3.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo3.TabIndex = 33
        Me.lblCodigo3.Text = "lblCodigo01"
        Me.lblCodigo3.Visible = False
        '
        'pnlPaineis2
        '
        Me.pnlPaineis2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis2.Appearance.Options.UseBackColor = True
        Me.pnlPaineis2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis2.Controls.Add(Me.btnQtdeEntregue2)
        Me.pnlPaineis2.Controls.Add(Me.btnObservacao2)
        Me.pnlPaineis2.Controls.Add(Me.btnQtdeSolicitada2)
        Me.pnlPaineis2.Controls.Add(Me.btnNomeProduto2)
        Me.pnlPaineis2.Controls.Add(Me.lblCodigo2)
        Me.pnlPaineis2.Location = New System.Drawing.Point(10, 130)
        Me.pnlPaineis2.Name = "pnlPaineis2"
        Me.pnlPaineis2.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis2.TabIndex = 25
        Me.pnlPaineis2.TabStop = True
        '
        'btnQtdeEntregue2
        '
        Me.btnQtdeEntregue2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue2.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue2.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue2.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue2.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue2.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue2.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue2.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue2.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue2.Name = "btnQtdeEntregue2"
        Me.btnQtdeEntregue2.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue2.TabIndex = 47
        Me.btnQtdeEntregue2.Text = "09"
        '
        'btnObservacao2
        '
        Me.btnObservacao2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao2.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao2.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao2.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao2.Appearance.Options.UseBackColor = True
        Me.btnObservacao2.Appearance.Options.UseBorderColor = True
        Me.btnObservacao2.Appearance.Options.UseFont = True
        Me.btnObservacao2.Appearance.Options.UseForeColor = True
        Me.btnObservacao2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao2.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao2.Name = "btnObservacao2"
        Me.btnObservacao2.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao2.TabIndex = 45
        Me.btnObservacao2.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada2
        '
        Me.btnQtdeSolicitada2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada2.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada2.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada2.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada2.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada2.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada2.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada2.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada2.Name = "btnQtdeSolicitada2"
        Me.btnQtdeSolicitada2.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada2.TabIndex = 44
        Me.btnQtdeSolicitada2.Text = "2"
        '
        'btnNomeProduto2
        '
        Me.btnNomeProduto2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto2.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto2.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto2.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto2.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto2.Appearance.Options.UseFont = True
        Me.btnNomeProduto2.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto2.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto2.Name = "btnNomeProduto2"
        Me.btnNomeProduto2.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto2.TabIndex = 43
        Me.btnNomeProduto2.Text = "[Nome Produto]"
        '
        'lblCodigo2
        '
        Me.lblCodigo2.Location = New System.Drawing.Point(82, 45)
        Me.lblCodigo2.Name = "lblCodigo2"
        Me.lblCodigo2.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo2.TabIndex = 32
        Me.lblCodigo2.Text = "lblCodigo01"
        Me.lblCodigo2.Visible = False
        '
        'pnlPaineis1
        '
        Me.pnlPaineis1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlPaineis1.Appearance.Options.UseBackColor = True
        Me.pnlPaineis1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlPaineis1.Controls.Add(Me.btnQtdeEntregue1)
        Me.pnlPaineis1.Controls.Add(Me.btnObservacao1)
        Me.pnlPaineis1.Controls.Add(Me.btnQtdeSolicitada1)
        Me.pnlPaineis1.Controls.Add(Me.btnNomeProduto1)
        Me.pnlPaineis1.Controls.Add(Me.lblCodigo1)
        Me.pnlPaineis1.Location = New System.Drawing.Point(10, 6)
        Me.pnlPaineis1.Name = "pnlPaineis1"
        Me.pnlPaineis1.Size = New System.Drawing.Size(264, 112)
        Me.pnlPaineis1.TabIndex = 24
        Me.pnlPaineis1.TabStop = True
        '
        'btnQtdeEntregue1
        '
        Me.btnQtdeEntregue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnQtdeEntregue1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQtdeEntregue1.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeEntregue1.Appearance.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeEntregue1.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQtdeEntregue1.Appearance.Options.UseBackColor = True
        Me.btnQtdeEntregue1.Appearance.Options.UseBorderColor = True
        Me.btnQtdeEntregue1.Appearance.Options.UseFont = True
        Me.btnQtdeEntregue1.Appearance.Options.UseForeColor = True
        Me.btnQtdeEntregue1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeEntregue1.Location = New System.Drawing.Point(192, 49)
        Me.btnQtdeEntregue1.Name = "btnQtdeEntregue1"
        Me.btnQtdeEntregue1.Size = New System.Drawing.Size(64, 55)
        Me.btnQtdeEntregue1.TabIndex = 44
        Me.btnQtdeEntregue1.Text = "09"
        '
        'btnObservacao1
        '
        Me.btnObservacao1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnObservacao1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnObservacao1.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnObservacao1.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnObservacao1.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacao1.Appearance.Options.UseBackColor = True
        Me.btnObservacao1.Appearance.Options.UseBorderColor = True
        Me.btnObservacao1.Appearance.Options.UseFont = True
        Me.btnObservacao1.Appearance.Options.UseForeColor = True
        Me.btnObservacao1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacao1.Location = New System.Drawing.Point(10, 49)
        Me.btnObservacao1.Name = "btnObservacao1"
        Me.btnObservacao1.Size = New System.Drawing.Size(176, 55)
        Me.btnObservacao1.TabIndex = 42
        Me.btnObservacao1.Text = "[Nome Produto]"
        '
        'btnQtdeSolicitada1
        '
        Me.btnQtdeSolicitada1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQtdeSolicitada1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQtdeSolicitada1.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada1.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnQtdeSolicitada1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnQtdeSolicitada1.Appearance.Options.UseBackColor = True
        Me.btnQtdeSolicitada1.Appearance.Options.UseBorderColor = True
        Me.btnQtdeSolicitada1.Appearance.Options.UseFont = True
        Me.btnQtdeSolicitada1.Appearance.Options.UseForeColor = True
        Me.btnQtdeSolicitada1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnQtdeSolicitada1.Location = New System.Drawing.Point(192, 8)
        Me.btnQtdeSolicitada1.Name = "btnQtdeSolicitada1"
        Me.btnQtdeSolicitada1.Size = New System.Drawing.Size(64, 40)
        Me.btnQtdeSolicitada1.TabIndex = 43
        Me.btnQtdeSolicitada1.Text = "1"
        '
        'btnNomeProduto1
        '
        Me.btnNomeProduto1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnNomeProduto1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNomeProduto1.Appearance.BorderColor = System.Drawing.Color.Navy
        Me.btnNomeProduto1.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnNomeProduto1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnNomeProduto1.Appearance.Options.UseBackColor = True
        Me.btnNomeProduto1.Appearance.Options.UseBorderColor = True
        Me.btnNomeProduto1.Appearance.Options.UseFont = True
        Me.btnNomeProduto1.Appearance.Options.UseForeColor = True
        Me.btnNomeProduto1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNomeProduto1.Location = New System.Drawing.Point(10, 8)
        Me.btnNomeProduto1.Name = "btnNomeProduto1"
        Me.btnNomeProduto1.Size = New System.Drawing.Size(176, 40)
        Me.btnNomeProduto1.TabIndex = 42
        Me.btnNomeProduto1.Text = "[Nome Produto]"
        '
        'lblCodigo1
        '
        Me.lblCodigo1.Location = New System.Drawing.Point(86, 65)
        Me.lblCodigo1.Name = "lblCodigo1"
        Me.lblCodigo1.Size = New System.Drawing.Size(100, 23)
        Me.lblCodigo1.TabIndex = 31
        Me.lblCodigo1.Text = "lblCodigo01"
        Me.lblCodigo1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(428, 338)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(176, 56)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 36
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'btnFim
        '
        Me.btnFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFim.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnFim.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnFim.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFim.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnFim.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnFim.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnFim.Appearance.Options.UseBackColor = True
        Me.btnFim.Appearance.Options.UseBorderColor = True
        Me.btnFim.Appearance.Options.UseFont = True
        Me.btnFim.Appearance.Options.UseForeColor = True
        Me.btnFim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnFim.Image = CType(resources.GetObject("btnFim.Image"), System.Drawing.Image)
        Me.btnFim.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFim.Location = New System.Drawing.Point(916, 668)
        Me.btnFim.Name = "btnFim"
        Me.btnFim.Size = New System.Drawing.Size(104, 56)
        Me.btnFim.TabIndex = 445
        Me.btnFim.Text = "&Fim"
        '
        'btnRestaurar
        '
        Me.btnRestaurar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRestaurar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnRestaurar.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRestaurar.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnRestaurar.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnRestaurar.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnRestaurar.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnRestaurar.Appearance.Options.UseBackColor = True
        Me.btnRestaurar.Appearance.Options.UseBorderColor = True
        Me.btnRestaurar.Appearance.Options.UseFont = True
        Me.btnRestaurar.Appearance.Options.UseForeColor = True
        Me.btnRestaurar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnRestaurar.Location = New System.Drawing.Point(916, 602)
        Me.btnRestaurar.Name = "btnRestaurar"
        Me.btnRestaurar.Size = New System.Drawing.Size(104, 60)
        Me.btnRestaurar.TabIndex = 446
        Me.btnRestaurar.Text = "Restaurar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Último"
        '
        'FRM_Monitor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1028, 732)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRestaurar)
        Me.Controls.Add(Me.btnFim)
        Me.Controls.Add(Me.PanelControlPedidos)
        Me.Controls.Add(Me.PictureBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FRM_Monitor"
        Me.ShowInTaskbar = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControlPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlPedidos.ResumeLayout(False)
        CType(Me.pnlPaineis18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis18.ResumeLayout(False)
        CType(Me.pnlPaineis17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis17.ResumeLayout(False)
        CType(Me.pnlPaineis12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis12.ResumeLayout(False)
        CType(Me.pnlPaineis11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis11.ResumeLayout(False)
        CType(Me.pnlPaineis16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis16.ResumeLayout(False)
        CType(Me.pnlPaineis15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis15.ResumeLayout(False)
        CType(Me.pnlPaineis14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis14.ResumeLayout(False)
        CType(Me.pnlPaineis10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis10.ResumeLayout(False)
        CType(Me.pnlPaineis9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis9.ResumeLayout(False)
        CType(Me.pnlPaineis8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis8.ResumeLayout(False)
        CType(Me.pnlPaineis13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis13.ResumeLayout(False)
        CType(Me.pnlPaineis7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis7.ResumeLayout(False)
        CType(Me.pnlPaineis6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis6.ResumeLayout(False)
        CType(Me.pnlPaineis5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis5.ResumeLayout(False)
        CType(Me.pnlPaineis4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis4.ResumeLayout(False)
        CType(Me.pnlPaineis3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis3.ResumeLayout(False)
        CType(Me.pnlPaineis2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis2.ResumeLayout(False)
        CType(Me.pnlPaineis1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaineis1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
