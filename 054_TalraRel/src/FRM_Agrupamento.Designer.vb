<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Agrupamento
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuContinua As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLimpaLista As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLimpaUltimoLista As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelaAgrupamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelaUm As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblHeaderAgrupado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderConsumido As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderVIP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderConsumacao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderPrincipal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnFim_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelaAgrupamento_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelaUltimo_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelaLista_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnContinuar_Touch As DevExpress.XtraEditors.SimpleButton
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Agrupamento))
        Me.ListaCartoesAgrupados = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtMesaPrincipal = New Controles.TextoNumerico()
        Me.lblMesaPrincipal = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnCancelaLista_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelaUltimo_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelaAgrupamento_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFim_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.lblHeaderConsumido = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderVIP = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderConsumacao = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderPrincipal = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderAgrupado = New DevExpress.XtraEditors.LabelControl()
        Me.ControleTeclado1 = New TecladoTouch.ControleTeclado()
        Me.btnContinuar_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuContinua = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLimpaLista = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLimpaUltimoLista = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelaAgrupamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelaUm = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListaCartoesAgrupados
        '
        Me.ListaCartoesAgrupados.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListaCartoesAgrupados.BackColor = System.Drawing.Color.LightCyan
        Me.ListaCartoesAgrupados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListaCartoesAgrupados.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaCartoesAgrupados.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListaCartoesAgrupados.FullRowSelect = True
        Me.ListaCartoesAgrupados.GridLines = True
        Me.ListaCartoesAgrupados.HideSelection = False
        Me.ListaCartoesAgrupados.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaCartoesAgrupados.LargeImageList = Me.ImageList1
        Me.ListaCartoesAgrupados.Location = New System.Drawing.Point(16, 97)
        Me.ListaCartoesAgrupados.MultiSelect = False
        Me.ListaCartoesAgrupados.Name = "ListaCartoesAgrupados"
        Me.ListaCartoesAgrupados.Size = New System.Drawing.Size(424, 377)
        Me.ListaCartoesAgrupados.SmallImageList = Me.ImageList1
        Me.ListaCartoesAgrupados.TabIndex = 2
        Me.ListaCartoesAgrupados.UseCompatibleStateImageBehavior = False
        Me.ListaCartoesAgrupados.View = System.Windows.Forms.View.Details
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'txtMesaPrincipal
        '
        Me.txtMesaPrincipal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMesaPrincipal.BackColor = System.Drawing.Color.White
        Me.txtMesaPrincipal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtMesaPrincipal.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtMesaPrincipal.Foco = Controles.TextoNumerico.TipoGotFocus.TextoSelecionado
        Me.txtMesaPrincipal.Font = New System.Drawing.Font("Arial", 25.75!, System.Drawing.FontStyle.Bold)
        Me.txtMesaPrincipal.ForeColor = System.Drawing.Color.Navy
        Me.txtMesaPrincipal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro_0_nenhum_zero_a_esquerda_com_TAG
        Me.txtMesaPrincipal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtMesaPrincipal.Location = New System.Drawing.Point(16, 40)
        Me.txtMesaPrincipal.MaxLength = 14
        Me.txtMesaPrincipal.MostrarMensagem = True
        Me.txtMesaPrincipal.Name = "txtMesaPrincipal"
        Me.txtMesaPrincipal.Size = New System.Drawing.Size(424, 47)
        Me.txtMesaPrincipal.TabIndex = 0
        Me.txtMesaPrincipal.Text = "1251"
        '
        'lblMesaPrincipal
        '
        Me.lblMesaPrincipal.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesaPrincipal.ForeColor = System.Drawing.Color.Navy
        Me.lblMesaPrincipal.Location = New System.Drawing.Point(16, 16)
        Me.lblMesaPrincipal.Name = "lblMesaPrincipal"
        Me.lblMesaPrincipal.Size = New System.Drawing.Size(176, 23)
        Me.lblMesaPrincipal.TabIndex = 5
        Me.lblMesaPrincipal.Text = "Mesa Principal"
        Me.lblMesaPrincipal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnCancelaLista_Touch)
        Me.Panel1.Controls.Add(Me.btnCancelaUltimo_Touch)
        Me.Panel1.Controls.Add(Me.btnCancelaAgrupamento_Touch)
        Me.Panel1.Controls.Add(Me.btnOK_Touch)
        Me.Panel1.Controls.Add(Me.btnFim_Touch)
        Me.Panel1.Controls.Add(Me.lblHeaderConsumido)
        Me.Panel1.Controls.Add(Me.lblHeaderVIP)
        Me.Panel1.Controls.Add(Me.lblHeaderConsumacao)
        Me.Panel1.Controls.Add(Me.lblHeaderPrincipal)
        Me.Panel1.Controls.Add(Me.lblHeaderAgrupado)
        Me.Panel1.Controls.Add(Me.txtMesaPrincipal)
        Me.Panel1.Controls.Add(Me.lblMesaPrincipal)
        Me.Panel1.Controls.Add(Me.ListaCartoesAgrupados)
        Me.Panel1.Controls.Add(Me.ControleTeclado1)
        Me.Panel1.Controls.Add(Me.btnContinuar_Touch)
        Me.Panel1.Location = New System.Drawing.Point(13, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(682, 491)
        Me.Panel1.TabIndex = 0
        '
        'btnCancelaLista_Touch
        '
        Me.btnCancelaLista_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnCancelaLista_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnCancelaLista_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCancelaLista_Touch.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCancelaLista_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnCancelaLista_Touch.Appearance.Options.UseBackColor = True
        Me.btnCancelaLista_Touch.Appearance.Options.UseBorderColor = True
        Me.btnCancelaLista_Touch.Appearance.Options.UseFont = True
        Me.btnCancelaLista_Touch.Appearance.Options.UseForeColor = True
        Me.btnCancelaLista_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnCancelaLista_Touch.Location = New System.Drawing.Point(603, 416)
        Me.btnCancelaLista_Touch.Name = "btnCancelaLista_Touch"
        Me.btnCancelaLista_Touch.Size = New System.Drawing.Size(64, 57)
        Me.btnCancelaLista_Touch.TabIndex = 483
        Me.btnCancelaLista_Touch.Text = "Canc. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lista"
        '
        'btnCancelaUltimo_Touch
        '
        Me.btnCancelaUltimo_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnCancelaUltimo_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnCancelaUltimo_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCancelaUltimo_Touch.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCancelaUltimo_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnCancelaUltimo_Touch.Appearance.Options.UseBackColor = True
        Me.btnCancelaUltimo_Touch.Appearance.Options.UseBorderColor = True
        Me.btnCancelaUltimo_Touch.Appearance.Options.UseFont = True
        Me.btnCancelaUltimo_Touch.Appearance.Options.UseForeColor = True
        Me.btnCancelaUltimo_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnCancelaUltimo_Touch.Location = New System.Drawing.Point(529, 416)
        Me.btnCancelaUltimo_Touch.Name = "btnCancelaUltimo_Touch"
        Me.btnCancelaUltimo_Touch.Size = New System.Drawing.Size(64, 57)
        Me.btnCancelaUltimo_Touch.TabIndex = 482
        Me.btnCancelaUltimo_Touch.Text = "Canc. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ultimo"
        '
        'btnCancelaAgrupamento_Touch
        '
        Me.btnCancelaAgrupamento_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnCancelaAgrupamento_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnCancelaAgrupamento_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCancelaAgrupamento_Touch.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCancelaAgrupamento_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnCancelaAgrupamento_Touch.Appearance.Options.UseBackColor = True
        Me.btnCancelaAgrupamento_Touch.Appearance.Options.UseBorderColor = True
        Me.btnCancelaAgrupamento_Touch.Appearance.Options.UseFont = True
        Me.btnCancelaAgrupamento_Touch.Appearance.Options.UseForeColor = True
        Me.btnCancelaAgrupamento_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnCancelaAgrupamento_Touch.Location = New System.Drawing.Point(455, 416)
        Me.btnCancelaAgrupamento_Touch.Name = "btnCancelaAgrupamento_Touch"
        Me.btnCancelaAgrupamento_Touch.Size = New System.Drawing.Size(64, 57)
        Me.btnCancelaAgrupamento_Touch.TabIndex = 481
        Me.btnCancelaAgrupamento_Touch.Text = "Canc. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Agrup."
        '
        'btnOK_Touch
        '
        Me.btnOK_Touch.Appearance.BackColor = System.Drawing.Color.Green
        Me.btnOK_Touch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnOK_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnOK_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnOK_Touch.Appearance.Options.UseBackColor = True
        Me.btnOK_Touch.Appearance.Options.UseBorderColor = True
        Me.btnOK_Touch.Appearance.Options.UseFont = True
        Me.btnOK_Touch.Appearance.Options.UseForeColor = True
        Me.btnOK_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnOK_Touch.Location = New System.Drawing.Point(603, 350)
        Me.btnOK_Touch.Name = "btnOK_Touch"
        Me.btnOK_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btnOK_Touch.TabIndex = 480
        Me.btnOK_Touch.Text = "Ok"
        '
        'btnFim_Touch
        '
        Me.btnFim_Touch.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnFim_Touch.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnFim_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFim_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnFim_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFim_Touch.Appearance.Options.UseBackColor = True
        Me.btnFim_Touch.Appearance.Options.UseBorderColor = True
        Me.btnFim_Touch.Appearance.Options.UseFont = True
        Me.btnFim_Touch.Appearance.Options.UseForeColor = True
        Me.btnFim_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFim_Touch.Location = New System.Drawing.Point(457, 350)
        Me.btnFim_Touch.Name = "btnFim_Touch"
        Me.btnFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btnFim_Touch.TabIndex = 479
        Me.btnFim_Touch.Text = "Fim"
        '
        'lblHeaderConsumido
        '
        Me.lblHeaderConsumido.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderConsumido.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderConsumido.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderConsumido.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderConsumido.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderConsumido.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderConsumido.Location = New System.Drawing.Point(313, 98)
        Me.lblHeaderConsumido.Name = "lblHeaderConsumido"
        Me.lblHeaderConsumido.Size = New System.Drawing.Size(88, 21)
        Me.lblHeaderConsumido.TabIndex = 478
        Me.lblHeaderConsumido.Text = "Sexo"
        '
        'lblHeaderVIP
        '
        Me.lblHeaderVIP.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderVIP.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderVIP.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderVIP.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderVIP.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderVIP.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderVIP.Location = New System.Drawing.Point(401, 98)
        Me.lblHeaderVIP.Name = "lblHeaderVIP"
        Me.lblHeaderVIP.Size = New System.Drawing.Size(38, 21)
        Me.lblHeaderVIP.TabIndex = 477
        Me.lblHeaderVIP.Text = "VIP"
        '
        'lblHeaderConsumacao
        '
        Me.lblHeaderConsumacao.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderConsumacao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderConsumacao.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderConsumacao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderConsumacao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderConsumacao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderConsumacao.Location = New System.Drawing.Point(217, 98)
        Me.lblHeaderConsumacao.Name = "lblHeaderConsumacao"
        Me.lblHeaderConsumacao.Size = New System.Drawing.Size(96, 21)
        Me.lblHeaderConsumacao.TabIndex = 476
        Me.lblHeaderConsumacao.Text = "Consumação"
        '
        'lblHeaderPrincipal
        '
        Me.lblHeaderPrincipal.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderPrincipal.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderPrincipal.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderPrincipal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderPrincipal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderPrincipal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderPrincipal.Location = New System.Drawing.Point(121, 98)
        Me.lblHeaderPrincipal.Name = "lblHeaderPrincipal"
        Me.lblHeaderPrincipal.Size = New System.Drawing.Size(96, 21)
        Me.lblHeaderPrincipal.TabIndex = 475
        Me.lblHeaderPrincipal.Text = "Mesa Princ."
        '
        'lblHeaderAgrupado
        '
        Me.lblHeaderAgrupado.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderAgrupado.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderAgrupado.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderAgrupado.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderAgrupado.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderAgrupado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderAgrupado.Location = New System.Drawing.Point(17, 98)
        Me.lblHeaderAgrupado.Name = "lblHeaderAgrupado"
        Me.lblHeaderAgrupado.Size = New System.Drawing.Size(104, 21)
        Me.lblHeaderAgrupado.TabIndex = 474
        Me.lblHeaderAgrupado.Text = "Mesa Agrup."
        '
        'ControleTeclado1
        '
        Me.ControleTeclado1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ControleTeclado1.EnterAtivado = Nothing
        Me.ControleTeclado1.ExibeLeitorDigitais = ""
        Me.ControleTeclado1.ExibeValor = ""
        Me.ControleTeclado1.ExibeValor2 = ""
        Me.ControleTeclado1.ExibeValor3 = ""
        Me.ControleTeclado1.Location = New System.Drawing.Point(449, 17)
        Me.ControleTeclado1.Name = "ControleTeclado1"
        Me.ControleTeclado1.Size = New System.Drawing.Size(224, 336)
        Me.ControleTeclado1.TabIndex = 473
        '
        'btnContinuar_Touch
        '
        Me.btnContinuar_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnContinuar_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnContinuar_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnContinuar_Touch.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnContinuar_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnContinuar_Touch.Appearance.Options.UseBackColor = True
        Me.btnContinuar_Touch.Appearance.Options.UseBorderColor = True
        Me.btnContinuar_Touch.Appearance.Options.UseFont = True
        Me.btnContinuar_Touch.Appearance.Options.UseForeColor = True
        Me.btnContinuar_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnContinuar_Touch.Location = New System.Drawing.Point(456, 416)
        Me.btnContinuar_Touch.Name = "btnContinuar_Touch"
        Me.btnContinuar_Touch.Size = New System.Drawing.Size(210, 57)
        Me.btnContinuar_Touch.TabIndex = 484
        Me.btnContinuar_Touch.Text = "Continuar"
        Me.btnContinuar_Touch.Visible = False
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuContinua, Me.btnMenuLimpaLista, Me.btnMenuLimpaUltimoLista, Me.btnMenuCancelaAgrupamento, Me.btnMenuCancelaUm})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 24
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cboMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuContinua), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimpaLista), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimpaUltimoLista), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelaAgrupamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelaUm)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.Image = CType(resources.GetObject("cboMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.Image"), System.Drawing.Image)
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.Options.UseImage = True
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuContinua
        '
        Me.btnMenuContinua.Caption = "Continuar"
        Me.btnMenuContinua.Id = 19
        Me.btnMenuContinua.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuContinua.Name = "btnMenuContinua"
        Me.btnMenuContinua.ShortcutKeyDisplayString = "F2"
        '
        'btnMenuLimpaLista
        '
        Me.btnMenuLimpaLista.Caption = "Cancela Tudo"
        Me.btnMenuLimpaLista.Id = 20
        Me.btnMenuLimpaLista.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuLimpaLista.Name = "btnMenuLimpaLista"
        Me.btnMenuLimpaLista.ShortcutKeyDisplayString = "F8"
        '
        'btnMenuLimpaUltimoLista
        '
        Me.btnMenuLimpaUltimoLista.Caption = "Cancela Último Item da Lista (-)"
        Me.btnMenuLimpaUltimoLista.Id = 21
        Me.btnMenuLimpaUltimoLista.Name = "btnMenuLimpaUltimoLista"
        '
        'btnMenuCancelaAgrupamento
        '
        Me.btnMenuCancelaAgrupamento.Caption = "Cancela Agrupamento Completo"
        Me.btnMenuCancelaAgrupamento.Id = 22
        Me.btnMenuCancelaAgrupamento.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuCancelaAgrupamento.Name = "btnMenuCancelaAgrupamento"
        Me.btnMenuCancelaAgrupamento.ShortcutKeyDisplayString = "F10"
        '
        'btnMenuCancelaUm
        '
        Me.btnMenuCancelaUm.Caption = "Seleciona na Lista e tecle <Delete>"
        Me.btnMenuCancelaUm.Id = 23
        Me.btnMenuCancelaUm.Name = "btnMenuCancelaUm"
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
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(708, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 563)
        Me.BarDockControl2.Size = New System.Drawing.Size(708, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 526)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(708, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 526)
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
        'lblBarraRodape
        '
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 542)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(708, 21)
        Me.lblBarraRodape.TabIndex = 478
        Me.lblBarraRodape.Text = "  F2 - Continua  |  F8 - Limpa Lista  |  (-) - Limpa Último  |  F10 - Cancela " & _
            "Agrupamento"
        '
        'FRM_Agrupamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(708, 563)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Agrupamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Agrupamento ::"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListaCartoesAgrupados As System.Windows.Forms.ListView
    Friend WithEvents lblMesaPrincipal As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents txtMesaPrincipal As Controles.TextoNumerico
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
End Class
