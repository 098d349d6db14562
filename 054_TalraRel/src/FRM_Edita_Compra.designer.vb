<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Edita_Compra
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Edita_Compra))
        Me.panelDadosProduto = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtCNPJTransportadora = New Controles.TextoNumerico()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtTransportadora = New Controles.TextoNumerico()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cbFreteporConta = New Stimulsoft.Controls.StiComboBox()
        Me.txtPlacaVeiculo = New Controles.TextoNumerico()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtUFTransportadora = New Controles.TextoNumerico()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtDataEmissao = New Controles.TextoNumerico()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSerieNota = New Controles.TextoNumerico()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtModeloNota = New Controles.TextoNumerico()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNumeroNotaFiscal = New Controles.TextoNumerico()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDataEntrada = New Controles.TextoNumerico()
        Me.lblDataNascimento = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtCodigoFornecedor = New Controles.TextoNumerico()
        Me.txtUFFornecedor = New Controles.TextoNumerico()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtIEFornecedor = New Controles.TextoNumerico()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblFornecedor = New System.Windows.Forms.Label()
        Me.txtCNPJFornecedor = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFornecedor = New Controles.TextoNumerico()
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuOK = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox3)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox2)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 41)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(582, 252)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtCNPJTransportadora)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.txtTransportadora)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.cbFreteporConta)
        Me.GroupBox3.Controls.Add(Me.txtPlacaVeiculo)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.txtUFTransportadora)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox3.Location = New System.Drawing.Point(8, 160)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(560, 72)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Frete"
        '
        'txtCNPJTransportadora
        '
        Me.txtCNPJTransportadora.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJTransportadora.BackColor = System.Drawing.Color.White
        Me.txtCNPJTransportadora.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtCNPJTransportadora.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJTransportadora.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCNPJTransportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJTransportadora.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtCNPJTransportadora.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtCNPJTransportadora.Location = New System.Drawing.Point(296, 40)
        Me.txtCNPJTransportadora.MaxLength = 50
        Me.txtCNPJTransportadora.MostrarMensagem = True
        Me.txtCNPJTransportadora.Name = "txtCNPJTransportadora"
        Me.txtCNPJTransportadora.ReadOnly = True
        Me.txtCNPJTransportadora.Size = New System.Drawing.Size(112, 20)
        Me.txtCNPJTransportadora.TabIndex = 2
        Me.txtCNPJTransportadora.Tag = "OBRIGATORIO"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(296, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 12)
        Me.Label24.TabIndex = 292
        Me.Label24.Text = "CNPJ - CPF"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTransportadora
        '
        Me.txtTransportadora.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTransportadora.BackColor = System.Drawing.Color.White
        Me.txtTransportadora.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtTransportadora.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTransportadora.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtTransportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransportadora.ForeColor = System.Drawing.Color.Navy
        Me.txtTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtTransportadora.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtTransportadora.Location = New System.Drawing.Point(128, 40)
        Me.txtTransportadora.MaxLength = 100
        Me.txtTransportadora.MostrarMensagem = True
        Me.txtTransportadora.Name = "txtTransportadora"
        Me.txtTransportadora.Size = New System.Drawing.Size(152, 20)
        Me.txtTransportadora.TabIndex = 1
        Me.txtTransportadora.Tag = "OBRIGATORIO"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(16, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 12)
        Me.Label25.TabIndex = 287
        Me.Label25.Text = "por Conta"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbFreteporConta
        '
        Me.cbFreteporConta.BackColor = System.Drawing.Color.White
        Me.cbFreteporConta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFreteporConta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFreteporConta.ForeColor = System.Drawing.Color.Navy
        Me.cbFreteporConta.Location = New System.Drawing.Point(16, 40)
        Me.cbFreteporConta.Name = "cbFreteporConta"
        Me.cbFreteporConta.Size = New System.Drawing.Size(96, 21)
        Me.cbFreteporConta.TabIndex = 293
        '
        'txtPlacaVeiculo
        '
        Me.txtPlacaVeiculo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlacaVeiculo.BackColor = System.Drawing.Color.White
        Me.txtPlacaVeiculo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtPlacaVeiculo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPlacaVeiculo.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtPlacaVeiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlacaVeiculo.ForeColor = System.Drawing.Color.Navy
        Me.txtPlacaVeiculo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtPlacaVeiculo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtPlacaVeiculo.Location = New System.Drawing.Point(472, 40)
        Me.txtPlacaVeiculo.MaxLength = 10
        Me.txtPlacaVeiculo.MostrarMensagem = True
        Me.txtPlacaVeiculo.Name = "txtPlacaVeiculo"
        Me.txtPlacaVeiculo.Size = New System.Drawing.Size(72, 20)
        Me.txtPlacaVeiculo.TabIndex = 4
        Me.txtPlacaVeiculo.Tag = "OBRIGATORIO"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(472, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 12)
        Me.Label27.TabIndex = 296
        Me.Label27.Text = "Placa Veículo"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUFTransportadora
        '
        Me.txtUFTransportadora.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUFTransportadora.BackColor = System.Drawing.Color.White
        Me.txtUFTransportadora.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtUFTransportadora.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUFTransportadora.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtUFTransportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUFTransportadora.ForeColor = System.Drawing.Color.Navy
        Me.txtUFTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtUFTransportadora.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtUFTransportadora.Location = New System.Drawing.Point(424, 40)
        Me.txtUFTransportadora.MaxLength = 2
        Me.txtUFTransportadora.MostrarMensagem = True
        Me.txtUFTransportadora.Name = "txtUFTransportadora"
        Me.txtUFTransportadora.ReadOnly = True
        Me.txtUFTransportadora.Size = New System.Drawing.Size(32, 20)
        Me.txtUFTransportadora.TabIndex = 3
        Me.txtUFTransportadora.Tag = "OBRIGATORIO"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(424, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 12)
        Me.Label26.TabIndex = 294
        Me.Label26.Text = "Estado"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(128, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(96, 12)
        Me.Label23.TabIndex = 290
        Me.Label23.Text = "Transportadora"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtDataEmissao)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtSerieNota)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtModeloNota)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtNumeroNotaFiscal)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtDataEntrada)
        Me.GroupBox2.Controls.Add(Me.lblDataNascimento)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(8, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 72)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Nota"
        '
        'txtDataEmissao
        '
        Me.txtDataEmissao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEmissao.BackColor = System.Drawing.Color.White
        Me.txtDataEmissao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtDataEmissao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEmissao.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDataEmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataEmissao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataEmissao.Formatacao = Controles.TextoNumerico.TipoFormatacao.DatadoCalendario
        Me.txtDataEmissao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtDataEmissao.Location = New System.Drawing.Point(456, 40)
        Me.txtDataEmissao.MaxLength = 10
        Me.txtDataEmissao.MostrarMensagem = True
        Me.txtDataEmissao.Name = "txtDataEmissao"
        Me.txtDataEmissao.Size = New System.Drawing.Size(88, 20)
        Me.txtDataEmissao.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(456, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 12)
        Me.Label8.TabIndex = 293
        Me.Label8.Text = "Data Emissão"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSerieNota
        '
        Me.txtSerieNota.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerieNota.BackColor = System.Drawing.Color.White
        Me.txtSerieNota.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtSerieNota.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerieNota.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSerieNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerieNota.ForeColor = System.Drawing.Color.Navy
        Me.txtSerieNota.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtSerieNota.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtSerieNota.Location = New System.Drawing.Point(128, 40)
        Me.txtSerieNota.MaxLength = 2
        Me.txtSerieNota.MostrarMensagem = True
        Me.txtSerieNota.Name = "txtSerieNota"
        Me.txtSerieNota.Size = New System.Drawing.Size(96, 20)
        Me.txtSerieNota.TabIndex = 1
        Me.txtSerieNota.Tag = "OBRIGATORIO"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(128, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 12)
        Me.Label4.TabIndex = 289
        Me.Label4.Text = "Série"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtModeloNota
        '
        Me.txtModeloNota.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtModeloNota.BackColor = System.Drawing.Color.White
        Me.txtModeloNota.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtModeloNota.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtModeloNota.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtModeloNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeloNota.ForeColor = System.Drawing.Color.Navy
        Me.txtModeloNota.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtModeloNota.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtModeloNota.Location = New System.Drawing.Point(16, 40)
        Me.txtModeloNota.MaxLength = 2
        Me.txtModeloNota.MostrarMensagem = True
        Me.txtModeloNota.Name = "txtModeloNota"
        Me.txtModeloNota.Size = New System.Drawing.Size(96, 20)
        Me.txtModeloNota.TabIndex = 0
        Me.txtModeloNota.Tag = "OBRIGATORIO"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 12)
        Me.Label3.TabIndex = 287
        Me.Label3.Text = "Modelo Nota"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroNotaFiscal
        '
        Me.txtNumeroNotaFiscal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroNotaFiscal.BackColor = System.Drawing.Color.White
        Me.txtNumeroNotaFiscal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtNumeroNotaFiscal.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroNotaFiscal.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNumeroNotaFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroNotaFiscal.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroNotaFiscal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumeroNotaFiscal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtNumeroNotaFiscal.Location = New System.Drawing.Point(240, 40)
        Me.txtNumeroNotaFiscal.MaxLength = 8
        Me.txtNumeroNotaFiscal.MostrarMensagem = True
        Me.txtNumeroNotaFiscal.Name = "txtNumeroNotaFiscal"
        Me.txtNumeroNotaFiscal.Size = New System.Drawing.Size(88, 20)
        Me.txtNumeroNotaFiscal.TabIndex = 2
        Me.txtNumeroNotaFiscal.Tag = "OBRIGATORIO"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(240, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 12)
        Me.Label2.TabIndex = 285
        Me.Label2.Text = "Nº Nota Fiscal"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataEntrada
        '
        Me.txtDataEntrada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEntrada.BackColor = System.Drawing.Color.White
        Me.txtDataEntrada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtDataEntrada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEntrada.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDataEntrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataEntrada.ForeColor = System.Drawing.Color.Navy
        Me.txtDataEntrada.Formatacao = Controles.TextoNumerico.TipoFormatacao.DatadoCalendario
        Me.txtDataEntrada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtDataEntrada.Location = New System.Drawing.Point(344, 40)
        Me.txtDataEntrada.MaxLength = 10
        Me.txtDataEntrada.MostrarMensagem = True
        Me.txtDataEntrada.Name = "txtDataEntrada"
        Me.txtDataEntrada.Size = New System.Drawing.Size(96, 20)
        Me.txtDataEntrada.TabIndex = 3
        '
        'lblDataNascimento
        '
        Me.lblDataNascimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataNascimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataNascimento.Location = New System.Drawing.Point(344, 24)
        Me.lblDataNascimento.Name = "lblDataNascimento"
        Me.lblDataNascimento.Size = New System.Drawing.Size(80, 12)
        Me.lblDataNascimento.TabIndex = 281
        Me.lblDataNascimento.Text = "Data Entrada"
        Me.lblDataNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCodigoFornecedor)
        Me.GroupBox1.Controls.Add(Me.txtUFFornecedor)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtIEFornecedor)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblFornecedor)
        Me.GroupBox1.Controls.Add(Me.txtCNPJFornecedor)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtFornecedor)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 64)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Fornecedor"
        '
        'txtCodigoFornecedor
        '
        Me.txtCodigoFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoFornecedor.BackColor = System.Drawing.Color.White
        Me.txtCodigoFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtCodigoFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCodigoFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtCodigoFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtCodigoFornecedor.Location = New System.Drawing.Point(16, 32)
        Me.txtCodigoFornecedor.MaxLength = 100
        Me.txtCodigoFornecedor.MostrarMensagem = True
        Me.txtCodigoFornecedor.Name = "txtCodigoFornecedor"
        Me.txtCodigoFornecedor.ReadOnly = True
        Me.txtCodigoFornecedor.Size = New System.Drawing.Size(32, 20)
        Me.txtCodigoFornecedor.TabIndex = 5
        Me.txtCodigoFornecedor.TabStop = False
        Me.txtCodigoFornecedor.Tag = "OBRIGATORIO"
        Me.txtCodigoFornecedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCodigoFornecedor.Visible = False
        '
        'txtUFFornecedor
        '
        Me.txtUFFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUFFornecedor.BackColor = System.Drawing.Color.White
        Me.txtUFFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtUFFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUFFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtUFFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUFFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtUFFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtUFFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtUFFornecedor.Location = New System.Drawing.Point(512, 32)
        Me.txtUFFornecedor.MaxLength = 2
        Me.txtUFFornecedor.MostrarMensagem = True
        Me.txtUFFornecedor.Name = "txtUFFornecedor"
        Me.txtUFFornecedor.ReadOnly = True
        Me.txtUFFornecedor.Size = New System.Drawing.Size(32, 20)
        Me.txtUFFornecedor.TabIndex = 3
        Me.txtUFFornecedor.TabStop = False
        Me.txtUFFornecedor.Tag = "OBRIGATORIO"
        Me.txtUFFornecedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(512, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 12)
        Me.Label6.TabIndex = 287
        Me.Label6.Text = "UF"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIEFornecedor
        '
        Me.txtIEFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIEFornecedor.BackColor = System.Drawing.Color.White
        Me.txtIEFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtIEFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIEFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtIEFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIEFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtIEFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtIEFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtIEFornecedor.Location = New System.Drawing.Point(384, 32)
        Me.txtIEFornecedor.MaxLength = 50
        Me.txtIEFornecedor.MostrarMensagem = True
        Me.txtIEFornecedor.Name = "txtIEFornecedor"
        Me.txtIEFornecedor.ReadOnly = True
        Me.txtIEFornecedor.Size = New System.Drawing.Size(112, 20)
        Me.txtIEFornecedor.TabIndex = 2
        Me.txtIEFornecedor.TabStop = False
        Me.txtIEFornecedor.Tag = "OBRIGATORIO"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(384, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 12)
        Me.Label5.TabIndex = 285
        Me.Label5.Text = "Inscrição Estadual"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFornecedor
        '
        Me.lblFornecedor.BackColor = System.Drawing.Color.Transparent
        Me.lblFornecedor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFornecedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFornecedor.Location = New System.Drawing.Point(16, 16)
        Me.lblFornecedor.Name = "lblFornecedor"
        Me.lblFornecedor.Size = New System.Drawing.Size(72, 12)
        Me.lblFornecedor.TabIndex = 280
        Me.lblFornecedor.Text = "Nome"
        Me.lblFornecedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCNPJFornecedor
        '
        Me.txtCNPJFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJFornecedor.BackColor = System.Drawing.Color.White
        Me.txtCNPJFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtCNPJFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCNPJFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtCNPJFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtCNPJFornecedor.Location = New System.Drawing.Point(248, 32)
        Me.txtCNPJFornecedor.MaxLength = 50
        Me.txtCNPJFornecedor.MostrarMensagem = True
        Me.txtCNPJFornecedor.Name = "txtCNPJFornecedor"
        Me.txtCNPJFornecedor.ReadOnly = True
        Me.txtCNPJFornecedor.Size = New System.Drawing.Size(120, 20)
        Me.txtCNPJFornecedor.TabIndex = 1
        Me.txtCNPJFornecedor.TabStop = False
        Me.txtCNPJFornecedor.Tag = "OBRIGATORIO"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(248, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 12)
        Me.Label1.TabIndex = 283
        Me.Label1.Text = "CNPJ - CPF"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFornecedor
        '
        Me.txtFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFornecedor.BackColor = System.Drawing.Color.White
        Me.txtFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloClaro
        Me.txtFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Alfanumerico
        Me.txtFornecedor.Location = New System.Drawing.Point(16, 32)
        Me.txtFornecedor.MaxLength = 100
        Me.txtFornecedor.MostrarMensagem = True
        Me.txtFornecedor.Name = "txtFornecedor"
        Me.txtFornecedor.Size = New System.Drawing.Size(216, 20)
        Me.txtFornecedor.TabIndex = 0
        Me.txtFornecedor.Tag = "OBRIGATORIO"
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseBackColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseBorderColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.ImageIndex = 1
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboMenuOperacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOK)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuOK
        '
        Me.btnMenuOK.Caption = "OK"
        Me.btnMenuOK.Id = 22
        Me.btnMenuOK.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuOK.Name = "btnMenuOK"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuOK})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 24
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(602, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 301)
        Me.barDockControlBottom.Size = New System.Drawing.Size(602, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 264)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(602, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 264)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Edita_Compra
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(602, 301)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Edita_Compra"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Edição de Entrada de Mercadoria ::"
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDataEmissao As Controles.TextoNumerico
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSerieNota As Controles.TextoNumerico
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtModeloNota As Controles.TextoNumerico
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroNotaFiscal As Controles.TextoNumerico
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDataEntrada As Controles.TextoNumerico
    Friend WithEvents lblDataNascimento As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodigoFornecedor As Controles.TextoNumerico
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblFornecedor As System.Windows.Forms.Label
    Friend WithEvents txtCNPJFornecedor As Controles.TextoNumerico
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFornecedor As Controles.TextoNumerico
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCNPJTransportadora As Controles.TextoNumerico
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtTransportadora As Controles.TextoNumerico
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cbFreteporConta As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtPlacaVeiculo As Controles.TextoNumerico
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtUFTransportadora As Controles.TextoNumerico
    Friend WithEvents txtUFFornecedor As Controles.TextoNumerico
    Friend WithEvents txtIEFornecedor As Controles.TextoNumerico
End Class
