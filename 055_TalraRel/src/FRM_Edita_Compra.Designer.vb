Option Strict Off
Option Explicit On

Partial Class FRM_Edita_Compra
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOK As Pelvatra.PowerTouch.PowerButtonMenuItem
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Edita_Compra))
        Me.PowerButtonMenuItem11 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem12 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem13 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.panelDadosProduto = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtCNPJTransportadora = New Controles.TextoNumerico
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtTransportadora = New Controles.TextoNumerico
        Me.Label25 = New System.Windows.Forms.Label
        Me.cbFreteporConta = New Stimulsoft.Controls.StiComboBox
        Me.txtPlacaVeiculo = New Controles.TextoNumerico
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtUFTransportadora = New Controles.TextoNumerico
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtDataEmissao = New Controles.TextoNumerico
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtSerieNota = New Controles.TextoNumerico
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtModeloNota = New Controles.TextoNumerico
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtNumeroNotaFiscal = New Controles.TextoNumerico
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDataEntrada = New Controles.TextoNumerico
        Me.lblDataNascimento = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtCodigoFornecedor = New Controles.TextoNumerico
        Me.txtUFFornecedor = New Controles.TextoNumerico
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtIEFornecedor = New Controles.TextoNumerico
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblFornecedor = New System.Windows.Forms.Label
        Me.txtCNPJFornecedor = New Controles.TextoNumerico
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFornecedor = New Controles.TextoNumerico
        Me.PbMenuGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton4 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem2 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem3 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuOK = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PowerButtonMenuItem11
        '
        Me.PowerButtonMenuItem11.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem11.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem11.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem11.Text = "&Clientes"
        '
        'PowerButtonMenuItem12
        '
        Me.PowerButtonMenuItem12.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem13
        '
        Me.PowerButtonMenuItem13.Text = "&Produtos"
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox3)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox2)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 41)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(582, 247)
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
        Me.txtCNPJTransportadora.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCNPJTransportadora.BackColor = System.Drawing.Color.White
        Me.txtCNPJTransportadora.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtCNPJTransportadora.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCNPJTransportadora.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtCNPJTransportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJTransportadora.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtCNPJTransportadora.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCNPJTransportadora.Location = New System.Drawing.Point(296, 40)
        Me.txtCNPJTransportadora.MaxLength = 50
        Me.txtCNPJTransportadora.Name = "txtCNPJTransportadora"
        Me.txtCNPJTransportadora.ReadOnly = True
        Me.txtCNPJTransportadora.Size = New System.Drawing.Size(112, 20)
        Me.txtCNPJTransportadora.TabIndex = 2
        Me.txtCNPJTransportadora.Tag = "OBRIGATORIO"
        Me.txtCNPJTransportadora.Text = ""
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
        Me.txtTransportadora.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTransportadora.BackColor = System.Drawing.Color.White
        Me.txtTransportadora.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtTransportadora.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTransportadora.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtTransportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransportadora.ForeColor = System.Drawing.Color.Navy
        Me.txtTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtTransportadora.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTransportadora.Location = New System.Drawing.Point(128, 40)
        Me.txtTransportadora.MaxLength = 100
        Me.txtTransportadora.Name = "txtTransportadora"
        Me.txtTransportadora.Size = New System.Drawing.Size(152, 20)
        Me.txtTransportadora.TabIndex = 1
        Me.txtTransportadora.Tag = "OBRIGATORIO"
        Me.txtTransportadora.Text = ""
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
        Me.cbFreteporConta.Items.AddRange(New Object() {"Emitente", "Destinatário"})
        Me.cbFreteporConta.Location = New System.Drawing.Point(16, 40)
        Me.cbFreteporConta.Name = "cbFreteporConta"
        Me.cbFreteporConta.Size = New System.Drawing.Size(96, 21)
        Me.cbFreteporConta.TabIndex = 0
        '
        'txtPlacaVeiculo
        '
        Me.txtPlacaVeiculo.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtPlacaVeiculo.BackColor = System.Drawing.Color.White
        Me.txtPlacaVeiculo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtPlacaVeiculo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPlacaVeiculo.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtPlacaVeiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlacaVeiculo.ForeColor = System.Drawing.Color.Navy
        Me.txtPlacaVeiculo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtPlacaVeiculo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPlacaVeiculo.Location = New System.Drawing.Point(472, 40)
        Me.txtPlacaVeiculo.MaxLength = 10
        Me.txtPlacaVeiculo.Name = "txtPlacaVeiculo"
        Me.txtPlacaVeiculo.Size = New System.Drawing.Size(72, 20)
        Me.txtPlacaVeiculo.TabIndex = 4
        Me.txtPlacaVeiculo.Tag = "OBRIGATORIO"
        Me.txtPlacaVeiculo.Text = ""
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
        Me.txtUFTransportadora.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtUFTransportadora.BackColor = System.Drawing.Color.White
        Me.txtUFTransportadora.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtUFTransportadora.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtUFTransportadora.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtUFTransportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUFTransportadora.ForeColor = System.Drawing.Color.Navy
        Me.txtUFTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtUFTransportadora.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUFTransportadora.Location = New System.Drawing.Point(424, 40)
        Me.txtUFTransportadora.MaxLength = 2
        Me.txtUFTransportadora.Name = "txtUFTransportadora"
        Me.txtUFTransportadora.ReadOnly = True
        Me.txtUFTransportadora.Size = New System.Drawing.Size(32, 20)
        Me.txtUFTransportadora.TabIndex = 3
        Me.txtUFTransportadora.Tag = "OBRIGATORIO"
        Me.txtUFTransportadora.Text = ""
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
        Me.txtDataEmissao.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDataEmissao.BackColor = System.Drawing.Color.White
        Me.txtDataEmissao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtDataEmissao.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDataEmissao.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtDataEmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataEmissao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataEmissao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataEmissao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtDataEmissao.Location = New System.Drawing.Point(456, 40)
        Me.txtDataEmissao.MaxLength = 10
        Me.txtDataEmissao.Name = "txtDataEmissao"
        Me.txtDataEmissao.Size = New System.Drawing.Size(88, 20)
        Me.txtDataEmissao.TabIndex = 4
        Me.txtDataEmissao.Text = ""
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
        Me.txtSerieNota.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtSerieNota.BackColor = System.Drawing.Color.White
        Me.txtSerieNota.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtSerieNota.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtSerieNota.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtSerieNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerieNota.ForeColor = System.Drawing.Color.Navy
        Me.txtSerieNota.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtSerieNota.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtSerieNota.Location = New System.Drawing.Point(128, 40)
        Me.txtSerieNota.MaxLength = 3
        Me.txtSerieNota.Name = "txtSerieNota"
        Me.txtSerieNota.Size = New System.Drawing.Size(96, 20)
        Me.txtSerieNota.TabIndex = 1
        Me.txtSerieNota.Tag = "OBRIGATORIO"
        Me.txtSerieNota.Text = ""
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
        Me.txtModeloNota.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtModeloNota.BackColor = System.Drawing.Color.White
        Me.txtModeloNota.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtModeloNota.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtModeloNota.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtModeloNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeloNota.ForeColor = System.Drawing.Color.Navy
        Me.txtModeloNota.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtModeloNota.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtModeloNota.Location = New System.Drawing.Point(16, 40)
        Me.txtModeloNota.MaxLength = 2
        Me.txtModeloNota.Name = "txtModeloNota"
        Me.txtModeloNota.Size = New System.Drawing.Size(96, 20)
        Me.txtModeloNota.TabIndex = 0
        Me.txtModeloNota.Tag = "OBRIGATORIO"
        Me.txtModeloNota.Text = ""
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
        Me.txtNumeroNotaFiscal.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNumeroNotaFiscal.BackColor = System.Drawing.Color.White
        Me.txtNumeroNotaFiscal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtNumeroNotaFiscal.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroNotaFiscal.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtNumeroNotaFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroNotaFiscal.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroNotaFiscal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtNumeroNotaFiscal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNumeroNotaFiscal.Location = New System.Drawing.Point(240, 40)
        Me.txtNumeroNotaFiscal.MaxLength = 6
        Me.txtNumeroNotaFiscal.Name = "txtNumeroNotaFiscal"
        Me.txtNumeroNotaFiscal.Size = New System.Drawing.Size(88, 20)
        Me.txtNumeroNotaFiscal.TabIndex = 2
        Me.txtNumeroNotaFiscal.Tag = "OBRIGATORIO"
        Me.txtNumeroNotaFiscal.Text = ""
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
        Me.txtDataEntrada.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDataEntrada.BackColor = System.Drawing.Color.White
        Me.txtDataEntrada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtDataEntrada.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDataEntrada.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtDataEntrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataEntrada.ForeColor = System.Drawing.Color.Navy
        Me.txtDataEntrada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataEntrada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtDataEntrada.Location = New System.Drawing.Point(344, 40)
        Me.txtDataEntrada.MaxLength = 10
        Me.txtDataEntrada.Name = "txtDataEntrada"
        Me.txtDataEntrada.Size = New System.Drawing.Size(96, 20)
        Me.txtDataEntrada.TabIndex = 3
        Me.txtDataEntrada.Text = ""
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
        Me.txtCodigoFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigoFornecedor.BackColor = System.Drawing.Color.White
        Me.txtCodigoFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtCodigoFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigoFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtCodigoFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtCodigoFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodigoFornecedor.Location = New System.Drawing.Point(16, 32)
        Me.txtCodigoFornecedor.MaxLength = 100
        Me.txtCodigoFornecedor.Name = "txtCodigoFornecedor"
        Me.txtCodigoFornecedor.ReadOnly = True
        Me.txtCodigoFornecedor.Size = New System.Drawing.Size(32, 20)
        Me.txtCodigoFornecedor.TabIndex = 5
        Me.txtCodigoFornecedor.TabStop = False
        Me.txtCodigoFornecedor.Tag = "OBRIGATORIO"
        Me.txtCodigoFornecedor.Text = ""
        Me.txtCodigoFornecedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCodigoFornecedor.Visible = False
        '
        'txtUFFornecedor
        '
        Me.txtUFFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtUFFornecedor.BackColor = System.Drawing.Color.White
        Me.txtUFFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtUFFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtUFFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtUFFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUFFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtUFFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtUFFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUFFornecedor.Location = New System.Drawing.Point(512, 32)
        Me.txtUFFornecedor.MaxLength = 2
        Me.txtUFFornecedor.Name = "txtUFFornecedor"
        Me.txtUFFornecedor.ReadOnly = True
        Me.txtUFFornecedor.Size = New System.Drawing.Size(32, 20)
        Me.txtUFFornecedor.TabIndex = 3
        Me.txtUFFornecedor.TabStop = False
        Me.txtUFFornecedor.Tag = "OBRIGATORIO"
        Me.txtUFFornecedor.Text = ""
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
        Me.txtIEFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtIEFornecedor.BackColor = System.Drawing.Color.White
        Me.txtIEFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtIEFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtIEFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtIEFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIEFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtIEFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtIEFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtIEFornecedor.Location = New System.Drawing.Point(384, 32)
        Me.txtIEFornecedor.MaxLength = 50
        Me.txtIEFornecedor.Name = "txtIEFornecedor"
        Me.txtIEFornecedor.ReadOnly = True
        Me.txtIEFornecedor.Size = New System.Drawing.Size(112, 20)
        Me.txtIEFornecedor.TabIndex = 2
        Me.txtIEFornecedor.TabStop = False
        Me.txtIEFornecedor.Tag = "OBRIGATORIO"
        Me.txtIEFornecedor.Text = ""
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
        Me.txtCNPJFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCNPJFornecedor.BackColor = System.Drawing.Color.White
        Me.txtCNPJFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtCNPJFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCNPJFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtCNPJFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtCNPJFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCNPJFornecedor.Location = New System.Drawing.Point(248, 32)
        Me.txtCNPJFornecedor.MaxLength = 50
        Me.txtCNPJFornecedor.Name = "txtCNPJFornecedor"
        Me.txtCNPJFornecedor.ReadOnly = True
        Me.txtCNPJFornecedor.Size = New System.Drawing.Size(120, 20)
        Me.txtCNPJFornecedor.TabIndex = 1
        Me.txtCNPJFornecedor.TabStop = False
        Me.txtCNPJFornecedor.Tag = "OBRIGATORIO"
        Me.txtCNPJFornecedor.Text = ""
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
        Me.txtFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtFornecedor.BackColor = System.Drawing.Color.White
        Me.txtFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão
        Me.txtFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão
        Me.txtFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtFornecedor.Location = New System.Drawing.Point(16, 32)
        Me.txtFornecedor.MaxLength = 100
        Me.txtFornecedor.Name = "txtFornecedor"
        Me.txtFornecedor.Size = New System.Drawing.Size(216, 20)
        Me.txtFornecedor.TabIndex = 0
        Me.txtFornecedor.Tag = "OBRIGATORIO"
        Me.txtFornecedor.Text = ""
        '
        'PbMenuGravar
        '
        Me.PbMenuGravar.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuGravar.Text = "Gravar Dados na Ficha"
        '
        'PowerButtonFim
        '
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Transparente
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Contínuo
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Algebraico
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Menosclaro
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Maisclaro
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(120, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(66, 32)
        Me.PowerButtonFim.TabIndex = 8
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Nenhum
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Transparente
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Contínuo
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Algebraico
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Menosclaro
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Maisclaro
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(186, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Normal
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(416, 32)
        Me.PowerButton7.TabIndex = 9
        Me.PowerButton7.TabStop = False
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Nenhum
        '
        'PowerButton4
        '
        Me.PowerButton4.Active = False
        Me.PowerButton4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton4.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Transparente
        Me.PowerButton4.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Contínuo
        Me.PowerButton4.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PowerButton4.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton4.DisabledGradient = True
        Me.PowerButton4.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.DownGradient = True
        Me.PowerButton4.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Algebraico
        Me.PowerButton4.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PowerButton4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton4.Gradient = True
        Me.PowerButton4.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Menosclaro
        Me.PowerButton4.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Maisclaro
        Me.PowerButton4.ImageIndex = 0
        Me.PowerButton4.ImageMargins = "5;4;5;5"
        Me.PowerButton4.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.Location = New System.Drawing.Point(0, 295)
        Me.PowerButton4.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Normal
        Me.PowerButton4.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem2, Me.PowerButtonMenuItem3, Me.PowerButtonMenuItem4})
        Me.PowerButton4.MenuSidebar = True
        Me.PowerButton4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton4.MouseInGradient = True
        Me.PowerButton4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.ShowDefaultBorder = False
        Me.PowerButton4.Size = New System.Drawing.Size(602, 17)
        Me.PowerButton4.TabIndex = 12
        Me.PowerButton4.TabStop = False
        Me.PowerButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.TextMargins = "2;0;0;0"
        Me.PowerButton4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Nenhum
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.Index = 0
        Me.PowerButtonMenuItem2.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem2.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem2.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem2.Text = "&Clientes"
        '
        'PowerButtonMenuItem3
        '
        Me.PowerButtonMenuItem3.Index = 1
        Me.PowerButtonMenuItem3.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 2
        Me.PowerButtonMenuItem4.Text = "&Produtos"
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Transparente
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Contínuo
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Algebraico
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Menosclaro
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Maisclaro
        Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Normal
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOK})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(120, 32)
        Me.PbMenuOperacoes.TabIndex = 13
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Nenhum
        '
        'PbMenuOK
        '
        Me.PbMenuOK.Index = 0
        Me.PbMenuOK.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuOK.Text = "Ok"
        '
        'FRM_Edita_Compra
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(602, 312)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PowerButton4)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.panelDadosProduto)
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
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
