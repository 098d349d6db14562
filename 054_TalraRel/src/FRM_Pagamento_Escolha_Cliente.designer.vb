<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Pagamento_Escolha_Cliente
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblNomeCliente As System.Windows.Forms.Label
    Friend WithEvents txtLimitePendura As Controles.TextoNumerico
    Friend WithEvents lblLimitePendura As System.Windows.Forms.Label
    Friend WithEvents txtValorPendura As Controles.TextoNumerico
    Friend WithEvents txtTotalPermitido As Controles.TextoNumerico
    Friend WithEvents chkNaoAceitarPendura As System.Windows.Forms.CheckBox
    Friend WithEvents lblValorPendura As System.Windows.Forms.Label
    Friend WithEvents lblTotalPermitido As System.Windows.Forms.Label
    Friend WithEvents txtBusca As Controles.TextoNumerico
    Friend WithEvents lblBusca As System.Windows.Forms.Label
    Friend WithEvents lblPesquisa As System.Windows.Forms.Label
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSaldoAtual As Controles.TextoNumerico
    Friend WithEvents lbltSaldoAtual As System.Windows.Forms.Label
    Friend WithEvents lblLoja As System.Windows.Forms.Label
    Friend WithEvents chkFidelidade As System.Windows.Forms.CheckBox
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents chkPrePago As System.Windows.Forms.CheckBox
    Friend WithEvents txtNome As Controles.TextoNumerico
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Pagamento_Escolha_Cliente))
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.lblCliente = New System.Windows.Forms.Label
        Me.chkNaoAceitarPendura = New System.Windows.Forms.CheckBox
        Me.txtValorPendura = New Controles.TextoNumerico
        Me.lblValorPendura = New System.Windows.Forms.Label
        Me.txtTotalPermitido = New Controles.TextoNumerico
        Me.lblTotalPermitido = New System.Windows.Forms.Label
        Me.txtSaldoAtual = New Controles.TextoNumerico
        Me.lbltSaldoAtual = New System.Windows.Forms.Label
        Me.txtLimitePendura = New Controles.TextoNumerico
        Me.lblLimitePendura = New System.Windows.Forms.Label
        Me.txtNome = New Controles.TextoNumerico
        Me.lblNomeCliente = New System.Windows.Forms.Label
        Me.txtBusca = New Controles.TextoNumerico
        Me.lblBusca = New System.Windows.Forms.Label
        Me.lblPesquisa = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnFimTouch = New DevExpress.XtraEditors.SimpleButton
        Me.btnOkTouch = New DevExpress.XtraEditors.SimpleButton
        Me.btnTecladoTouch = New DevExpress.XtraEditors.SimpleButton
        Me.btnDividirAssinadaTouch = New DevExpress.XtraEditors.SimpleButton
        Me.btnProcuraClienteTouch = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboLoja = New System.Windows.Forms.ComboBox
        Me.cboPesquisa = New DevExpress.XtraEditors.ComboBoxEdit
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuContinua = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDividirAssinada = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProcura = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDigitaFidelidade = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.chkFidelidade = New System.Windows.Forms.CheckBox
        Me.lblLoja = New System.Windows.Forms.Label
        Me.chkPrePago = New System.Windows.Forms.CheckBox
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cboPesquisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.Color.Navy
        Me.lblTelefone.Location = New System.Drawing.Point(568, 24)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(56, 16)
        Me.lblTelefone.TabIndex = 295
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTelefone.Visible = False
        '
        'lblCliente
        '
        Me.lblCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.ForeColor = System.Drawing.Color.Navy
        Me.lblCliente.Location = New System.Drawing.Point(568, 8)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(54, 16)
        Me.lblCliente.TabIndex = 294
        Me.lblCliente.Text = "Codigo"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCliente.Visible = False
        '
        'chkNaoAceitarPendura
        '
        Me.chkNaoAceitarPendura.ForeColor = System.Drawing.Color.Navy
        Me.chkNaoAceitarPendura.Location = New System.Drawing.Point(632, 8)
        Me.chkNaoAceitarPendura.Name = "chkNaoAceitarPendura"
        Me.chkNaoAceitarPendura.Size = New System.Drawing.Size(88, 16)
        Me.chkNaoAceitarPendura.TabIndex = 293
        Me.chkNaoAceitarPendura.TabStop = False
        Me.chkNaoAceitarPendura.Text = "Nao aceitar Pendura"
        Me.chkNaoAceitarPendura.Visible = False
        '
        'txtValorPendura
        '
        Me.txtValorPendura.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorPendura.BackColor = System.Drawing.Color.IndianRed
        Me.txtValorPendura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtValorPendura.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorPendura.Foco = Controles.TextoNumerico.TipoGotFocus.Atualizado
        Me.txtValorPendura.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorPendura.ForeColor = System.Drawing.Color.White
        Me.txtValorPendura.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroComDuasCasas
        Me.txtValorPendura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtValorPendura.Location = New System.Drawing.Point(624, 125)
        Me.txtValorPendura.MaxLength = 8
        Me.txtValorPendura.MostrarMensagem = True
        Me.txtValorPendura.Name = "txtValorPendura"
        Me.txtValorPendura.ReadOnly = True
        Me.txtValorPendura.Size = New System.Drawing.Size(96, 23)
        Me.txtValorPendura.TabIndex = 291
        Me.txtValorPendura.TabStop = False
        Me.txtValorPendura.Text = "80,00"
        Me.txtValorPendura.Visible = False
        '
        'lblValorPendura
        '
        Me.lblValorPendura.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorPendura.ForeColor = System.Drawing.Color.Navy
        Me.lblValorPendura.Location = New System.Drawing.Point(624, 102)
        Me.lblValorPendura.Name = "lblValorPendura"
        Me.lblValorPendura.Size = New System.Drawing.Size(88, 21)
        Me.lblValorPendura.TabIndex = 292
        Me.lblValorPendura.Text = "Valor Assinada"
        Me.lblValorPendura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblValorPendura.Visible = False
        '
        'txtTotalPermitido
        '
        Me.txtTotalPermitido.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalPermitido.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtTotalPermitido.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtTotalPermitido.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalPermitido.Foco = Controles.TextoNumerico.TipoGotFocus.Atualizado
        Me.txtTotalPermitido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalPermitido.ForeColor = System.Drawing.Color.White
        Me.txtTotalPermitido.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroComDuasCasas
        Me.txtTotalPermitido.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtTotalPermitido.Location = New System.Drawing.Point(509, 125)
        Me.txtTotalPermitido.MaxLength = 8
        Me.txtTotalPermitido.MostrarMensagem = True
        Me.txtTotalPermitido.Name = "txtTotalPermitido"
        Me.txtTotalPermitido.ReadOnly = True
        Me.txtTotalPermitido.Size = New System.Drawing.Size(96, 23)
        Me.txtTotalPermitido.TabIndex = 6
        Me.txtTotalPermitido.TabStop = False
        Me.txtTotalPermitido.Text = "Sem Limite"
        Me.txtTotalPermitido.Visible = False
        '
        'lblTotalPermitido
        '
        Me.lblTotalPermitido.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPermitido.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalPermitido.Location = New System.Drawing.Point(509, 102)
        Me.lblTotalPermitido.Name = "lblTotalPermitido"
        Me.lblTotalPermitido.Size = New System.Drawing.Size(88, 21)
        Me.lblTotalPermitido.TabIndex = 290
        Me.lblTotalPermitido.Text = "Total Permitido"
        Me.lblTotalPermitido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotalPermitido.Visible = False
        '
        'txtSaldoAtual
        '
        Me.txtSaldoAtual.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldoAtual.BackColor = System.Drawing.Color.IndianRed
        Me.txtSaldoAtual.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtSaldoAtual.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldoAtual.Foco = Controles.TextoNumerico.TipoGotFocus.Atualizado
        Me.txtSaldoAtual.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoAtual.ForeColor = System.Drawing.Color.White
        Me.txtSaldoAtual.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroComDuasCasas
        Me.txtSaldoAtual.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtSaldoAtual.Location = New System.Drawing.Point(392, 125)
        Me.txtSaldoAtual.MaxLength = 8
        Me.txtSaldoAtual.MostrarMensagem = True
        Me.txtSaldoAtual.Name = "txtSaldoAtual"
        Me.txtSaldoAtual.ReadOnly = True
        Me.txtSaldoAtual.Size = New System.Drawing.Size(96, 23)
        Me.txtSaldoAtual.TabIndex = 5
        Me.txtSaldoAtual.TabStop = False
        Me.txtSaldoAtual.Text = "80,00"
        Me.txtSaldoAtual.Visible = False
        '
        'lbltSaldoAtual
        '
        Me.lbltSaldoAtual.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltSaldoAtual.ForeColor = System.Drawing.Color.Navy
        Me.lbltSaldoAtual.Location = New System.Drawing.Point(392, 102)
        Me.lbltSaldoAtual.Name = "lbltSaldoAtual"
        Me.lbltSaldoAtual.Size = New System.Drawing.Size(96, 21)
        Me.lbltSaldoAtual.TabIndex = 288
        Me.lbltSaldoAtual.Text = "Saldo Atual"
        Me.lbltSaldoAtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbltSaldoAtual.Visible = False
        '
        'txtLimitePendura
        '
        Me.txtLimitePendura.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimitePendura.BackColor = System.Drawing.Color.IndianRed
        Me.txtLimitePendura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtLimitePendura.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimitePendura.Foco = Controles.TextoNumerico.TipoGotFocus.Atualizado
        Me.txtLimitePendura.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimitePendura.ForeColor = System.Drawing.Color.White
        Me.txtLimitePendura.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroComDuasCasas
        Me.txtLimitePendura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtLimitePendura.Location = New System.Drawing.Point(280, 125)
        Me.txtLimitePendura.MaxLength = 8
        Me.txtLimitePendura.MostrarMensagem = True
        Me.txtLimitePendura.Name = "txtLimitePendura"
        Me.txtLimitePendura.ReadOnly = True
        Me.txtLimitePendura.Size = New System.Drawing.Size(96, 23)
        Me.txtLimitePendura.TabIndex = 4
        Me.txtLimitePendura.TabStop = False
        Me.txtLimitePendura.Text = "80,00"
        Me.txtLimitePendura.Visible = False
        '
        'lblLimitePendura
        '
        Me.lblLimitePendura.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitePendura.ForeColor = System.Drawing.Color.Navy
        Me.lblLimitePendura.Location = New System.Drawing.Point(280, 102)
        Me.lblLimitePendura.Name = "lblLimitePendura"
        Me.lblLimitePendura.Size = New System.Drawing.Size(56, 21)
        Me.lblLimitePendura.TabIndex = 286
        Me.lblLimitePendura.Text = "Limite"
        Me.lblLimitePendura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLimitePendura.Visible = False
        '
        'txtNome
        '
        Me.txtNome.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.BackColor = System.Drawing.Color.White
        Me.txtNome.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Alterado
        Me.txtNome.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.Foco = Controles.TextoNumerico.TipoGotFocus.Atualizado
        Me.txtNome.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.txtNome.ForeColor = System.Drawing.Color.Navy
        Me.txtNome.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNome.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNome.Location = New System.Drawing.Point(392, 56)
        Me.txtNome.MaxLength = 100
        Me.txtNome.MostrarMensagem = True
        Me.txtNome.Name = "txtNome"
        Me.txtNome.ReadOnly = True
        Me.txtNome.Size = New System.Drawing.Size(328, 32)
        Me.txtNome.TabIndex = 2
        Me.txtNome.TabStop = False
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomeCliente.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeCliente.Location = New System.Drawing.Point(392, 32)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.Size = New System.Drawing.Size(88, 20)
        Me.lblNomeCliente.TabIndex = 243
        Me.lblNomeCliente.Text = "Nome"
        Me.lblNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBusca
        '
        Me.txtBusca.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBusca.BackColor = System.Drawing.Color.White
        Me.txtBusca.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Alterado
        Me.txtBusca.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca.Foco = Controles.TextoNumerico.TipoGotFocus.Atualizado
        Me.txtBusca.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.txtBusca.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroSemFracao
        Me.txtBusca.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBusca.Location = New System.Drawing.Point(232, 56)
        Me.txtBusca.MaxLength = 8
        Me.txtBusca.MostrarMensagem = True
        Me.txtBusca.Name = "txtBusca"
        Me.txtBusca.Size = New System.Drawing.Size(136, 32)
        Me.txtBusca.TabIndex = 1
        Me.txtBusca.TabStop = False
        '
        'lblBusca
        '
        Me.lblBusca.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblBusca.ForeColor = System.Drawing.Color.Navy
        Me.lblBusca.Location = New System.Drawing.Point(232, 32)
        Me.lblBusca.Name = "lblBusca"
        Me.lblBusca.Size = New System.Drawing.Size(136, 20)
        Me.lblBusca.TabIndex = 241
        Me.lblBusca.Text = "Código"
        Me.lblBusca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPesquisa
        '
        Me.lblPesquisa.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.lblPesquisa.Location = New System.Drawing.Point(16, 32)
        Me.lblPesquisa.Name = "lblPesquisa"
        Me.lblPesquisa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPesquisa.Size = New System.Drawing.Size(112, 20)
        Me.lblPesquisa.TabIndex = 239
        Me.lblPesquisa.Text = "Buscar por"
        Me.lblPesquisa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnFimTouch)
        Me.Panel1.Controls.Add(Me.btnOkTouch)
        Me.Panel1.Controls.Add(Me.btnTecladoTouch)
        Me.Panel1.Controls.Add(Me.btnDividirAssinadaTouch)
        Me.Panel1.Controls.Add(Me.btnProcuraClienteTouch)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(752, 254)
        Me.Panel1.TabIndex = 0
        '
        'btnFimTouch
        '
        Me.btnFimTouch.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnFimTouch.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnFimTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFimTouch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnFimTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFimTouch.Appearance.Options.UseBackColor = True
        Me.btnFimTouch.Appearance.Options.UseBorderColor = True
        Me.btnFimTouch.Appearance.Options.UseFont = True
        Me.btnFimTouch.Appearance.Options.UseForeColor = True
        Me.btnFimTouch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFimTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFimTouch.Location = New System.Drawing.Point(677, 184)
        Me.btnFimTouch.Name = "btnFimTouch"
        Me.btnFimTouch.Size = New System.Drawing.Size(66, 56)
        Me.btnFimTouch.TabIndex = 10
        Me.btnFimTouch.Text = "Fim"
        '
        'btnOkTouch
        '
        Me.btnOkTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnOkTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnOkTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnOkTouch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnOkTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnOkTouch.Appearance.Options.UseBackColor = True
        Me.btnOkTouch.Appearance.Options.UseBorderColor = True
        Me.btnOkTouch.Appearance.Options.UseFont = True
        Me.btnOkTouch.Appearance.Options.UseForeColor = True
        Me.btnOkTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnOkTouch.Location = New System.Drawing.Point(592, 184)
        Me.btnOkTouch.Name = "btnOkTouch"
        Me.btnOkTouch.Size = New System.Drawing.Size(66, 56)
        Me.btnOkTouch.TabIndex = 9
        Me.btnOkTouch.Text = "Ok"
        '
        'btnTecladoTouch
        '
        Me.btnTecladoTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnTecladoTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnTecladoTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnTecladoTouch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnTecladoTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnTecladoTouch.Appearance.Options.UseBackColor = True
        Me.btnTecladoTouch.Appearance.Options.UseBorderColor = True
        Me.btnTecladoTouch.Appearance.Options.UseFont = True
        Me.btnTecladoTouch.Appearance.Options.UseForeColor = True
        Me.btnTecladoTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnTecladoTouch.Location = New System.Drawing.Point(456, 184)
        Me.btnTecladoTouch.Name = "btnTecladoTouch"
        Me.btnTecladoTouch.Size = New System.Drawing.Size(120, 56)
        Me.btnTecladoTouch.TabIndex = 8
        Me.btnTecladoTouch.Text = "Teclado"
        '
        'btnDividirAssinadaTouch
        '
        Me.btnDividirAssinadaTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnDividirAssinadaTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnDividirAssinadaTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnDividirAssinadaTouch.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnDividirAssinadaTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnDividirAssinadaTouch.Appearance.Options.UseBackColor = True
        Me.btnDividirAssinadaTouch.Appearance.Options.UseBorderColor = True
        Me.btnDividirAssinadaTouch.Appearance.Options.UseFont = True
        Me.btnDividirAssinadaTouch.Appearance.Options.UseForeColor = True
        Me.btnDividirAssinadaTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnDividirAssinadaTouch.Location = New System.Drawing.Point(144, 184)
        Me.btnDividirAssinadaTouch.Name = "btnDividirAssinadaTouch"
        Me.btnDividirAssinadaTouch.Size = New System.Drawing.Size(120, 56)
        Me.btnDividirAssinadaTouch.TabIndex = 7
        Me.btnDividirAssinadaTouch.Text = "Dividir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Assinada"
        '
        'btnProcuraClienteTouch
        '
        Me.btnProcuraClienteTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProcuraClienteTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnProcuraClienteTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnProcuraClienteTouch.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnProcuraClienteTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnProcuraClienteTouch.Appearance.Options.UseBackColor = True
        Me.btnProcuraClienteTouch.Appearance.Options.UseBorderColor = True
        Me.btnProcuraClienteTouch.Appearance.Options.UseFont = True
        Me.btnProcuraClienteTouch.Appearance.Options.UseForeColor = True
        Me.btnProcuraClienteTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnProcuraClienteTouch.Location = New System.Drawing.Point(8, 184)
        Me.btnProcuraClienteTouch.Name = "btnProcuraClienteTouch"
        Me.btnProcuraClienteTouch.Size = New System.Drawing.Size(120, 56)
        Me.btnProcuraClienteTouch.TabIndex = 6
        Me.btnProcuraClienteTouch.Text = "Procura " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliente"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cboLoja)
        Me.GroupBox1.Controls.Add(Me.cboPesquisa)
        Me.GroupBox1.Controls.Add(Me.chkFidelidade)
        Me.GroupBox1.Controls.Add(Me.txtSaldoAtual)
        Me.GroupBox1.Controls.Add(Me.lbltSaldoAtual)
        Me.GroupBox1.Controls.Add(Me.txtLimitePendura)
        Me.GroupBox1.Controls.Add(Me.lblLimitePendura)
        Me.GroupBox1.Controls.Add(Me.txtNome)
        Me.GroupBox1.Controls.Add(Me.lblNomeCliente)
        Me.GroupBox1.Controls.Add(Me.txtBusca)
        Me.GroupBox1.Controls.Add(Me.txtValorPendura)
        Me.GroupBox1.Controls.Add(Me.lblPesquisa)
        Me.GroupBox1.Controls.Add(Me.lblValorPendura)
        Me.GroupBox1.Controls.Add(Me.lblBusca)
        Me.GroupBox1.Controls.Add(Me.txtTotalPermitido)
        Me.GroupBox1.Controls.Add(Me.chkNaoAceitarPendura)
        Me.GroupBox1.Controls.Add(Me.lblTelefone)
        Me.GroupBox1.Controls.Add(Me.lblCliente)
        Me.GroupBox1.Controls.Add(Me.lblLoja)
        Me.GroupBox1.Controls.Add(Me.lblTotalPermitido)
        Me.GroupBox1.Controls.Add(Me.chkPrePago)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(736, 160)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Pesquisa"
        '
        'cboLoja
        '
        Me.cboLoja.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboLoja.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboLoja.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cboLoja.ForeColor = System.Drawing.Color.Navy
        Me.cboLoja.FormattingEnabled = True
        Me.cboLoja.Location = New System.Drawing.Point(72, 113)
        Me.cboLoja.Name = "cboLoja"
        Me.cboLoja.Size = New System.Drawing.Size(140, 32)
        Me.cboLoja.TabIndex = 3
        '
        'cboPesquisa
        '
        Me.cboPesquisa.Location = New System.Drawing.Point(20, 54)
        Me.cboPesquisa.MenuManager = Me.bmrMenu
        Me.cboPesquisa.Name = "cboPesquisa"
        Me.cboPesquisa.Properties.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboPesquisa.Properties.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.cboPesquisa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.cboPesquisa.Properties.Appearance.Options.UseFont = True
        Me.cboPesquisa.Properties.Appearance.Options.UseForeColor = True
        Me.cboPesquisa.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 18.0!)
        Me.cboPesquisa.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboPesquisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPesquisa.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cboPesquisa.Properties.Items.AddRange(New Object() {"Código", "Código Externo", "Telefone"})
        Me.cboPesquisa.Size = New System.Drawing.Size(192, 36)
        Me.cboPesquisa.TabIndex = 0
        Me.cboPesquisa.TabStop = False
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuContinua, Me.btnMenuDividirAssinada, Me.btnMenuProcura, Me.btnMenuDigitaFidelidade})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 23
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuContinua), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDividirAssinada), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProcura), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDigitaFidelidade)})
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
        Me.btnMenuContinua.Caption = "&Continuar"
        Me.btnMenuContinua.Id = 19
        Me.btnMenuContinua.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuContinua.Name = "btnMenuContinua"
        Me.btnMenuContinua.ShortcutKeyDisplayString = "F2"
        '
        'btnMenuDividirAssinada
        '
        Me.btnMenuDividirAssinada.Caption = "&Dividir Assinada"
        Me.btnMenuDividirAssinada.Id = 20
        Me.btnMenuDividirAssinada.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuDividirAssinada.Name = "btnMenuDividirAssinada"
        Me.btnMenuDividirAssinada.ShortcutKeyDisplayString = "F3"
        '
        'btnMenuProcura
        '
        Me.btnMenuProcura.Caption = "&Procura"
        Me.btnMenuProcura.Id = 21
        Me.btnMenuProcura.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuProcura.Name = "btnMenuProcura"
        Me.btnMenuProcura.ShortcutKeyDisplayString = "F7"
        '
        'btnMenuDigitaFidelidade
        '
        Me.btnMenuDigitaFidelidade.Caption = "Digita &Fidelidade"
        Me.btnMenuDigitaFidelidade.Id = 22
        Me.btnMenuDigitaFidelidade.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuDigitaFidelidade.Name = "btnMenuDigitaFidelidade"
        Me.btnMenuDigitaFidelidade.ShortcutKeyDisplayString = "F10"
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
        Me.BarDockControl1.Size = New System.Drawing.Size(770, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 320)
        Me.BarDockControl2.Size = New System.Drawing.Size(770, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 283)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(770, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 283)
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
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'chkFidelidade
        '
        Me.chkFidelidade.ForeColor = System.Drawing.Color.Navy
        Me.chkFidelidade.Location = New System.Drawing.Point(632, 23)
        Me.chkFidelidade.Name = "chkFidelidade"
        Me.chkFidelidade.Size = New System.Drawing.Size(88, 16)
        Me.chkFidelidade.TabIndex = 298
        Me.chkFidelidade.TabStop = False
        Me.chkFidelidade.Text = "Fidelidade"
        Me.chkFidelidade.Visible = False
        '
        'lblLoja
        '
        Me.lblLoja.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLoja.ForeColor = System.Drawing.Color.Navy
        Me.lblLoja.Location = New System.Drawing.Point(16, 120)
        Me.lblLoja.Name = "lblLoja"
        Me.lblLoja.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLoja.Size = New System.Drawing.Size(72, 20)
        Me.lblLoja.TabIndex = 297
        Me.lblLoja.Text = "Loja :"
        Me.lblLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPrePago
        '
        Me.chkPrePago.ForeColor = System.Drawing.Color.Navy
        Me.chkPrePago.Location = New System.Drawing.Point(632, 35)
        Me.chkPrePago.Name = "chkPrePago"
        Me.chkPrePago.Size = New System.Drawing.Size(88, 23)
        Me.chkPrePago.TabIndex = 299
        Me.chkPrePago.TabStop = False
        Me.chkPrePago.Text = "Pre Pago"
        Me.chkPrePago.Visible = False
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
        Me.lblRodape.Location = New System.Drawing.Point(0, 303)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(770, 17)
        Me.lblRodape.TabIndex = 373
        Me.lblRodape.Text = "F2 - Continua   |   F3 - Dividir Assinada   |   F7 - Procura"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Pagamento_Escolha_Cliente
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(770, 320)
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
        Me.Name = "FRM_Pagamento_Escolha_Cliente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Cliente ::"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.cboPesquisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuContinua As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDividirAssinada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProcura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDigitaFidelidade As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnProcuraClienteTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDividirAssinadaTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTecladoTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOkTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFimTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboPesquisa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboLoja As System.Windows.Forms.ComboBox
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl

End Class
