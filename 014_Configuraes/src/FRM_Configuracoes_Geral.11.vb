Imports SelleRio.Ambiente.Configuracoes
Imports System.Web.Services.Protocols
Imports System.Security.Cryptography.X509Certificates
Imports DevExpress.Data.Filtering

Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()

        Me.chkBoqueta_Imprimir_Cartao_Cozinha.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao_Cozinha.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao_Cozinha.Properties.Caption = "COZINHA"
        Me.chkBoqueta_Imprimir_Cartao_Cozinha.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Cartao_Cozinha.TabIndex = 2
        Me.chkBoqueta_Imprimir_Cartao_Cozinha.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Cartao_Bar
        '
        Me.chkBoqueta_Imprimir_Cartao_Bar.Location = New System.Drawing.Point(16, 48)
        Me.chkBoqueta_Imprimir_Cartao_Bar.Name = "chkBoqueta_Imprimir_Cartao_Bar"
        Me.chkBoqueta_Imprimir_Cartao_Bar.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao_Bar.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao_Bar.Properties.Caption = "BAR"
        Me.chkBoqueta_Imprimir_Cartao_Bar.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Cartao_Bar.TabIndex = 1
        Me.chkBoqueta_Imprimir_Cartao_Bar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Cartao_Copa
        '
        Me.chkBoqueta_Imprimir_Cartao_Copa.Location = New System.Drawing.Point(16, 120)
        Me.chkBoqueta_Imprimir_Cartao_Copa.Name = "chkBoqueta_Imprimir_Cartao_Copa"
        Me.chkBoqueta_Imprimir_Cartao_Copa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao_Copa.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao_Copa.Properties.Caption = "COPA"
        Me.chkBoqueta_Imprimir_Cartao_Copa.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Cartao_Copa.TabIndex = 4
        Me.chkBoqueta_Imprimir_Cartao_Copa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Cartao
        '
        Me.chkBoqueta_Imprimir_Cartao.Location = New System.Drawing.Point(16, 24)
        Me.chkBoqueta_Imprimir_Cartao.Name = "chkBoqueta_Imprimir_Cartao"
        Me.chkBoqueta_Imprimir_Cartao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao.Properties.Caption = "Habilitada"
        Me.chkBoqueta_Imprimir_Cartao.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Cartao.TabIndex = 0
        Me.chkBoqueta_Imprimir_Cartao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'PnBoquetaMesa
        '
        Me.PnBoquetaMesa.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa_Copa10)
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa_Copa9)
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa_Copa8)
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa_Copa6)
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa_Copa5)
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa_Copa4)
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa_Copa7)
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa_Copa3)
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa_Copa2)
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa_Nenhum)
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa_Cozinha)
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa_Bar)
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa_Copa)
        Me.PnBoquetaMesa.Controls.Add(Me.chkBoqueta_Imprimir_Mesa)
        Me.PnBoquetaMesa.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.PnBoquetaMesa.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnBoquetaMesa.Location = New System.Drawing.Point(20, 16)
        Me.PnBoquetaMesa.Name = "PnBoquetaMesa"
        Me.PnBoquetaMesa.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnBoquetaMesa.Size = New System.Drawing.Size(128, 368)
        Me.PnBoquetaMesa.TabIndex = 0
        Me.PnBoquetaMesa.TabStop = False
        Me.PnBoquetaMesa.Text = "Mesa"
        '
        'chkBoqueta_Imprimir_Mesa_Copa10
        '
        Me.chkBoqueta_Imprimir_Mesa_Copa10.Location = New System.Drawing.Point(16, 336)
        Me.chkBoqueta_Imprimir_Mesa_Copa10.Name = "chkBoqueta_Imprimir_Mesa_Copa10"
        Me.chkBoqueta_Imprimir_Mesa_Copa10.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa_Copa10.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa_Copa10.Properties.Caption = "COPA 10"
        Me.chkBoqueta_Imprimir_Mesa_Copa10.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Mesa_Copa10.TabIndex = 13
        Me.chkBoqueta_Imprimir_Mesa_Copa10.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Mesa_Copa9
        '
        Me.chkBoqueta_Imprimir_Mesa_Copa9.Location = New System.Drawing.Point(16, 312)
        Me.chkBoqueta_Imprimir_Mesa_Copa9.Name = "chkBoqueta_Imprimir_Mesa_Copa9"
        Me.chkBoqueta_Imprimir_Mesa_Copa9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa_Copa9.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa_Copa9.Properties.Caption = "COPA 9"
        Me.chkBoqueta_Imprimir_Mesa_Copa9.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Mesa_Copa9.TabIndex = 12
        Me.chkBoqueta_Imprimir_Mesa_Copa9.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Mesa_Copa8
        '
        Me.chkBoqueta_Imprimir_Mesa_Copa8.Location = New System.Drawing.Point(16, 288)
        Me.chkBoqueta_Imprimir_Mesa_Copa8.Name = "chkBoqueta_Imprimir_Mesa_Copa8"
        Me.chkBoqueta_Imprimir_Mesa_Copa8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa_Copa8.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa_Copa8.Properties.Caption = "COPA 8"
        Me.chkBoqueta_Imprimir_Mesa_Copa8.Size = New System.Drawing.Size(112, 19)
        Me.chkBoqueta_Imprimir_Mesa_Copa8.TabIndex = 11
        Me.chkBoqueta_Imprimir_Mesa_Copa8.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Mesa_Copa6
        '
        Me.chkBoqueta_Imprimir_Mesa_Copa6.Location = New System.Drawing.Point(16, 240)
        Me.chkBoqueta_Imprimir_Mesa_Copa6.Name = "chkBoqueta_Imprimir_Mesa_Copa6"
        Me.chkBoqueta_Imprimir_Mesa_Copa6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa_Copa6.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa_Copa6.Properties.Caption = "COPA 6"
        Me.chkBoqueta_Imprimir_Mesa_Copa6.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Mesa_Copa6.TabIndex = 9
        Me.chkBoqueta_Imprimir_Mesa_Copa6.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Mesa_Copa5
        '
        Me.chkBoqueta_Imprimir_Mesa_Copa5.Location = New System.Drawing.Point(16, 216)
        Me.chkBoqueta_Imprimir_Mesa_Copa5.Name = "chkBoqueta_Imprimir_Mesa_Copa5"
        Me.chkBoqueta_Imprimir_Mesa_Copa5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa_Copa5.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa_Copa5.Properties.Caption = "COPA 5"
        Me.chkBoqueta_Imprimir_Mesa_Copa5.Size = New System.Drawing.Size(112, 19)
        Me.chkBoqueta_Imprimir_Mesa_Copa5.TabIndex = 8
        Me.chkBoqueta_Imprimir_Mesa_Copa5.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Mesa_Copa4
        '
        Me.chkBoqueta_Imprimir_Mesa_Copa4.Location = New System.Drawing.Point(16, 192)
        Me.chkBoqueta_Imprimir_Mesa_Copa4.Name = "chkBoqueta_Imprimir_Mesa_Copa4"
        Me.chkBoqueta_Imprimir_Mesa_Copa4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa_Copa4.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa_Copa4.Properties.Caption = "COPA 4"
        Me.chkBoqueta_Imprimir_Mesa_Copa4.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Mesa_Copa4.TabIndex = 7
        Me.chkBoqueta_Imprimir_Mesa_Copa4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Mesa_Copa7
        '
        Me.chkBoqueta_Imprimir_Mesa_Copa7.Location = New System.Drawing.Point(16, 264)
        Me.chkBoqueta_Imprimir_Mesa_Copa7.Name = "chkBoqueta_Imprimir_Mesa_Copa7"
        Me.chkBoqueta_Imprimir_Mesa_Copa7.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa_Copa7.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa_Copa7.Properties.Caption = "COPA 7"
        Me.chkBoqueta_Imprimir_Mesa_Copa7.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Mesa_Copa7.TabIndex = 10
        Me.chkBoqueta_Imprimir_Mesa_Copa7.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Mesa_Copa3
        '
        Me.chkBoqueta_Imprimir_Mesa_Copa3.Location = New System.Drawing.Point(16, 168)
        Me.chkBoqueta_Imprimir_Mesa_Copa3.Name = "chkBoqueta_Imprimir_Mesa_Copa3"
        Me.chkBoqueta_Imprimir_Mesa_Copa3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa_Copa3.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa_Copa3.Properties.Caption = "COPA 3"
        Me.chkBoqueta_Imprimir_Mesa_Copa3.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Mesa_Copa3.TabIndex = 6
        Me.chkBoqueta_Imprimir_Mesa_Copa3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Mesa_Copa2
        '
        Me.chkBoqueta_Imprimir_Mesa_Copa2.Location = New System.Drawing.Point(16, 144)
        Me.chkBoqueta_Imprimir_Mesa_Copa2.Name = "chkBoqueta_Imprimir_Mesa_Copa2"
        Me.chkBoqueta_Imprimir_Mesa_Copa2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa_Copa2.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa_Copa2.Properties.Caption = "COPA 2"
        Me.chkBoqueta_Imprimir_Mesa_Copa2.Size = New System.Drawing.Size(112, 19)
        Me.chkBoqueta_Imprimir_Mesa_Copa2.TabIndex = 5
        Me.chkBoqueta_Imprimir_Mesa_Copa2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Mesa_Nenhum
        '
        Me.chkBoqueta_Imprimir_Mesa_Nenhum.Location = New System.Drawing.Point(16, 96)
        Me.chkBoqueta_Imprimir_Mesa_Nenhum.Name = "chkBoqueta_Imprimir_Mesa_Nenhum"
        Me.chkBoqueta_Imprimir_Mesa_Nenhum.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa_Nenhum.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa_Nenhum.Properties.Caption = "NENHUM"
        Me.chkBoqueta_Imprimir_Mesa_Nenhum.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Mesa_Nenhum.TabIndex = 3
        Me.chkBoqueta_Imprimir_Mesa_Nenhum.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Mesa_Cozinha
        '
        Me.chkBoqueta_Imprimir_Mesa_Cozinha.Location = New System.Drawing.Point(16, 72)
        Me.chkBoqueta_Imprimir_Mesa_Cozinha.Name = "chkBoqueta_Imprimir_Mesa_Cozinha"
        Me.chkBoqueta_Imprimir_Mesa_Cozinha.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa_Cozinha.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa_Cozinha.Properties.Caption = "COZINHA"
        Me.chkBoqueta_Imprimir_Mesa_Cozinha.Size = New System.Drawing.Size(112, 19)
        Me.chkBoqueta_Imprimir_Mesa_Cozinha.TabIndex = 2
        Me.chkBoqueta_Imprimir_Mesa_Cozinha.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Mesa_Bar
        '
        Me.chkBoqueta_Imprimir_Mesa_Bar.Location = New System.Drawing.Point(16, 48)
        Me.chkBoqueta_Imprimir_Mesa_Bar.Name = "chkBoqueta_Imprimir_Mesa_Bar"
        Me.chkBoqueta_Imprimir_Mesa_Bar.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa_Bar.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa_Bar.Properties.Caption = "BAR"
        Me.chkBoqueta_Imprimir_Mesa_Bar.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Mesa_Bar.TabIndex = 1
        Me.chkBoqueta_Imprimir_Mesa_Bar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Mesa_Copa
        '
        Me.chkBoqueta_Imprimir_Mesa_Copa.Location = New System.Drawing.Point(16, 120)
        Me.chkBoqueta_Imprimir_Mesa_Copa.Name = "chkBoqueta_Imprimir_Mesa_Copa"
        Me.chkBoqueta_Imprimir_Mesa_Copa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa_Copa.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa_Copa.Properties.Caption = "COPA"
        Me.chkBoqueta_Imprimir_Mesa_Copa.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Mesa_Copa.TabIndex = 4
        Me.chkBoqueta_Imprimir_Mesa_Copa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Mesa
        '
        Me.chkBoqueta_Imprimir_Mesa.Location = New System.Drawing.Point(16, 24)
        Me.chkBoqueta_Imprimir_Mesa.Name = "chkBoqueta_Imprimir_Mesa"
        Me.chkBoqueta_Imprimir_Mesa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Mesa.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Mesa.Properties.Caption = "Habilitada"
        Me.chkBoqueta_Imprimir_Mesa.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Mesa.TabIndex = 0
        Me.chkBoqueta_Imprimir_Mesa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'TabPage_Config_NFe
        '
        Me.TabPage_Config_NFe.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_NFe.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_NFe.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_NFe.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_NFe.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_NFe.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_NFe.Controls.Add(Me.gboxNfe)
        Me.TabPage_Config_NFe.Name = "TabPage_Config_NFe"
        Me.TabPage_Config_NFe.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_NFe.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_NFe.Text = "NF-e / NFC-e"
        '
        'gboxNfe
        '
        Me.gboxNfe.Controls.Add(Me.grpParametrosGeraisNFCe)
        Me.gboxNfe.Controls.Add(Me.StiGroupBox31)
        Me.gboxNfe.Controls.Add(Me.StiGroupBox32)
        Me.gboxNfe.Controls.Add(Me.StiGroupBox42)
        Me.gboxNfe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gboxNfe.Location = New System.Drawing.Point(10, 10)
        Me.gboxNfe.Name = "gboxNfe"
        Me.gboxNfe.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.gboxNfe.Size = New System.Drawing.Size(772, 491)
        Me.gboxNfe.TabIndex = 0
        Me.gboxNfe.TabStop = False
        '
        'grpParametrosGeraisNFCe
        '
        Me.grpParametrosGeraisNFCe.Controls.Add(Me.chkNFCe_AssinarXML)
        Me.grpParametrosGeraisNFCe.Controls.Add(Me.txtNFCe_URL_Servico_FM)
        Me.grpParametrosGeraisNFCe.Controls.Add(Me.chkNFCe_SincronizarRelogio)
        Me.grpParametrosGeraisNFCe.Controls.Add(Me.chkNFCe_ValidarNCM)
        Me.grpParametrosGeraisNFCe.Controls.Add(Me.Label74)
        Me.grpParametrosGeraisNFCe.Controls.Add(Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega)
        Me.grpParametrosGeraisNFCe.ForeColor = System.Drawing.Color.RoyalBlue
        Me.grpParametrosGeraisNFCe.Location = New System.Drawing.Point(361, 302)
        Me.grpParametrosGeraisNFCe.Name = "grpParametrosGeraisNFCe"
        Me.grpParametrosGeraisNFCe.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.grpParametrosGeraisNFCe.Size = New System.Drawing.Size(399, 175)
        Me.grpParametrosGeraisNFCe.TabIndex = 3
        Me.grpParametrosGeraisNFCe.TabStop = False
        Me.grpParametrosGeraisNFCe.Text = "Parâmetros Gerais NFC-e"
        '
        'chkNFCe_AssinarXML
        '
        Me.chkNFCe_AssinarXML.Location = New System.Drawing.Point(16, 122)
        Me.chkNFCe_AssinarXML.Name = "chkNFCe_AssinarXML"
        Me.chkNFCe_AssinarXML.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkNFCe_AssinarXML.Properties.Appearance.Options.UseForeColor = True
        Me.chkNFCe_AssinarXML.Properties.Caption = "Assinar XML na geração"
        Me.chkNFCe_AssinarXML.Size = New System.Drawing.Size(148, 19)
        Me.chkNFCe_AssinarXML.TabIndex = 4
        Me.chkNFCe_AssinarXML.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.chkNFCe_AssinarXML.Visible = False
        '
        'txtNFCe_URL_Servico_FM
        '
        Me.txtNFCe_URL_Servico_FM.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFCe_URL_Servico_FM.BackColor = System.Drawing.Color.White
        Me.txtNFCe_URL_Servico_FM.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Azul
        Me.txtNFCe_URL_Servico_FM.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFCe_URL_Servico_FM.Foco = Controles.TextoNumerico.TipoGotFocus.ApenasCorDeFundo
        Me.txtNFCe_URL_Servico_FM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFCe_URL_Servico_FM.ForeColor = System.Drawing.Color.Navy
        Me.txtNFCe_URL_Servico_FM.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtNFCe_URL_Servico_FM.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNFCe_URL_Servico_FM.Location = New System.Drawing.Point(159, 21)
        Me.txtNFCe_URL_Servico_FM.MaxLength = 250
        Me.txtNFCe_URL_Servico_FM.MostrarMensagem = True
        Me.txtNFCe_URL_Servico_FM.Name = "txtNFCe_URL_Servico_FM"
        Me.txtNFCe_URL_Servico_FM.Size = New System.Drawing.Size(215, 20)
        Me.txtNFCe_URL_Servico_FM.TabIndex = 0
        Me.txtNFCe_URL_Servico_FM.Tag = ""
        '
        'chkNFCe_SincronizarRelogio
        '
        Me.chkNFCe_SincronizarRelogio.Location = New System.Drawing.Point(16, 97)
        Me.chkNFCe_SincronizarRelogio.Name = "chkNFCe_SincronizarRelogio"
        Me.chkNFCe_SincronizarRelogio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkNFCe_SincronizarRelogio.Properties.Appearance.Options.UseForeColor = True
        Me.chkNFCe_SincronizarRelogio.Properties.Caption = "Sincronizar o relógio do computador com o servidor NTP"
        Me.chkNFCe_SincronizarRelogio.Size = New System.Drawing.Size(297, 19)
        Me.chkNFCe_SincronizarRelogio.TabIndex = 3
        Me.chkNFCe_SincronizarRelogio.ToolTip = "Sincroniza automaticamente o relógio do computador com o servidor NTP (Horário Uni" & _
    "versal)"
        Me.chkNFCe_SincronizarRelogio.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'chkNFCe_ValidarNCM
        '
        Me.chkNFCe_ValidarNCM.Location = New System.Drawing.Point(16, 72)
        Me.chkNFCe_ValidarNCM.Name = "chkNFCe_ValidarNCM"
        Me.chkNFCe_ValidarNCM.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkNFCe_ValidarNCM.Properties.Appearance.Options.UseForeColor = True
        Me.chkNFCe_ValidarNCM.Properties.Caption = "Validar código NCM de acordo com a tabela do MDIC"
        Me.chkNFCe_ValidarNCM.Size = New System.Drawing.Size(280, 19)
        Me.chkNFCe_ValidarNCM.TabIndex = 2
        Me.chkNFCe_ValidarNCM.ToolTip = "Valida os códigos NCM dos produtos durante a emissão da NFC-e de acordo com a tab" & _
    "ela do MDIC Ministério do Desenvolvimento, Indústria e Comércio Exterior"
        Me.chkNFCe_ValidarNCM.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.chkNFCe_ValidarNCM.Visible = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Navy
        Me.Label74.Location = New System.Drawing.Point(15, 23)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(139, 13)
        Me.Label74.TabIndex = 260
        Me.Label74.Text = "URL Serviço FiscalManager:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkNFCe_IndicadorPresencialDomicilioTelaEnrtega
        '
        Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.Location = New System.Drawing.Point(16, 47)
        Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.Name = "chkNFCe_IndicadorPresencialDomicilioTelaEnrtega"
        Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.Properties.Appearance.Options.UseForeColor = True
        Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.Properties.Caption = "NFC-e em operação com entrega em domicílio na tela delivery"
        Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.Size = New System.Drawing.Size(317, 19)
        Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.TabIndex = 1
        Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.ToolTip = "Quando habilitado esta opção gera a nota com indicador presencial 4(NFC-e em oper" & _
    "ação com entrega em domicílio) e obriga os dados do consumidor"
        Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.Visible = False
        '
        'StiGroupBox31
        '
        Me.StiGroupBox31.Controls.Add(Me.chkNFCe_ApresentarTextoLeiOlhoNoImposto)
        Me.StiGroupBox31.Controls.Add(Me.chkNFCe_ProcessamentoSincrono)
        Me.StiGroupBox31.Controls.Add(Me.chkNFCe_Homologacao)
        Me.StiGroupBox31.Controls.Add(Me.txtNFCe_Numero_Nota_Atual)
        Me.StiGroupBox31.Controls.Add(Me.txtNFCe_Numero_Serie)
        Me.StiGroupBox31.Controls.Add(Me.Label72)
        Me.StiGroupBox31.Controls.Add(Me.Label71)
        Me.StiGroupBox31.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox31.Location = New System.Drawing.Point(13, 302)
        Me.StiGroupBox31.Name = "StiGroupBox31"
        Me.StiGroupBox31.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox31.Size = New System.Drawing.Size(342, 175)
        Me.StiGroupBox31.TabIndex = 2
        Me.StiGroupBox31.TabStop = False
        Me.StiGroupBox31.Text = "Parâmetros Fiscais NFC-e"
        '
        'chkNFCe_ApresentarTextoLeiOlhoNoImposto
        '
        Me.chkNFCe_ApresentarTextoLeiOlhoNoImposto.Location = New System.Drawing.Point(16, 122)
        Me.chkNFCe_ApresentarTextoLeiOlhoNoImposto.Name = "chkNFCe_ApresentarTextoLeiOlhoNoImposto"
        Me.chkNFCe_ApresentarTextoLeiOlhoNoImposto.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkNFCe_ApresentarTextoLeiOlhoNoImposto.Properties.Appearance.Options.UseForeColor = True
        Me.chkNFCe_ApresentarTextoLeiOlhoNoImposto.Properties.Caption = "Apresentar texto Lei Olho No Imposto"
        Me.chkNFCe_ApresentarTextoLeiOlhoNoImposto.Size = New System.Drawing.Size(232, 19)
        Me.chkNFCe_ApresentarTextoLeiOlhoNoImposto.TabIndex = 261
        Me.chkNFCe_ApresentarTextoLeiOlhoNoImposto.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkNFCe_ProcessamentoSincrono
        '
        Me.chkNFCe_ProcessamentoSincrono.Location = New System.Drawing.Point(16, 97)
        Me.chkNFCe_ProcessamentoSincrono.Name = "chkNFCe_ProcessamentoSincrono"
        Me.chkNFCe_ProcessamentoSincrono.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkNFCe_ProcessamentoSincrono.Properties.Appearance.Options.UseForeColor = True
        Me.chkNFCe_ProcessamentoSincrono.Properties.Caption = "Processamento síncrono do Lote"
        Me.chkNFCe_ProcessamentoSincrono.Size = New System.Drawing.Size(232, 19)
        Me.chkNFCe_ProcessamentoSincrono.TabIndex = 3
        Me.chkNFCe_ProcessamentoSincrono.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkNFCe_Homologacao
        '
        Me.chkNFCe_Homologacao.Location = New System.Drawing.Point(16, 72)
        Me.chkNFCe_Homologacao.Name = "chkNFCe_Homologacao"
        Me.chkNFCe_Homologacao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkNFCe_Homologacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkNFCe_Homologacao.Properties.Caption = "Gerar XML de Envio em Modo de Homologação"
        Me.chkNFCe_Homologacao.Size = New System.Drawing.Size(280, 19)
        Me.chkNFCe_Homologacao.TabIndex = 2
        Me.chkNFCe_Homologacao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtNFCe_Numero_Nota_Atual
        '
        Me.txtNFCe_Numero_Nota_Atual.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFCe_Numero_Nota_Atual.BackColor = System.Drawing.Color.White
        Me.txtNFCe_Numero_Nota_Atual.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Azul
        Me.txtNFCe_Numero_Nota_Atual.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFCe_Numero_Nota_Atual.Foco = Controles.TextoNumerico.TipoGotFocus.ApenasCorDeFundo
        Me.txtNFCe_Numero_Nota_Atual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFCe_Numero_Nota_Atual.ForeColor = System.Drawing.Color.Navy
        Me.txtNFCe_Numero_Nota_Atual.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Inteiro
        Me.txtNFCe_Numero_Nota_Atual.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNFCe_Numero_Nota_Atual.Location = New System.Drawing.Point(144, 47)
        Me.txtNFCe_Numero_Nota_Atual.MaxLength = 18
        Me.txtNFCe_Numero_Nota_Atual.MostrarMensagem = True
        Me.txtNFCe_Numero_Nota_Atual.Name = "txtNFCe_Numero_Nota_Atual"
        Me.txtNFCe_Numero_Nota_Atual.ReadOnly = True
        Me.txtNFCe_Numero_Nota_Atual.Size = New System.Drawing.Size(173, 20)
        Me.txtNFCe_Numero_Nota_Atual.TabIndex = 1
        Me.txtNFCe_Numero_Nota_Atual.Tag = ""
        '
        'txtNFCe_Numero_Serie
        '
        Me.txtNFCe_Numero_Serie.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFCe_Numero_Serie.BackColor = System.Drawing.Color.White
        Me.txtNFCe_Numero_Serie.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Azul
        Me.txtNFCe_Numero_Serie.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFCe_Numero_Serie.Foco = Controles.TextoNumerico.TipoGotFocus.ApenasCorDeFundo
        Me.txtNFCe_Numero_Serie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFCe_Numero_Serie.ForeColor = System.Drawing.Color.Navy
        Me.txtNFCe_Numero_Serie.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Inteiro
        Me.txtNFCe_Numero_Serie.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNFCe_Numero_Serie.Location = New System.Drawing.Point(144, 21)
        Me.txtNFCe_Numero_Serie.MaxLength = 20
        Me.txtNFCe_Numero_Serie.MostrarMensagem = True
        Me.txtNFCe_Numero_Serie.Name = "txtNFCe_Numero_Serie"
        Me.txtNFCe_Numero_Serie.Size = New System.Drawing.Size(173, 20)
        Me.txtNFCe_Numero_Serie.TabIndex = 0
        Me.txtNFCe_Numero_Serie.Tag = ""
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Navy
        Me.Label72.Location = New System.Drawing.Point(15, 47)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(109, 13)
        Me.Label72.TabIndex = 260
        Me.Label72.Text = "Número Atual NFC-e:"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Navy
        Me.Label71.Location = New System.Drawing.Point(15, 23)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(123, 13)
        Me.Label71.TabIndex = 260
        Me.Label71.Text = "Número de Série NFC-e:"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StiGroupBox32
        '
        Me.StiGroupBox32.Controls.Add(Me.chkNFe_ApresentarTextoLeiOlhoNoImposto)
        Me.StiGroupBox32.Controls.Add(Me.txtNFe_NatOp)
        Me.StiGroupBox32.Controls.Add(Me.lblNatOper)
        Me.StiGroupBox32.Controls.Add(Me.txtNFe_CFOP_Servico)
        Me.StiGroupBox32.Controls.Add(Me.Label75)
        Me.StiGroupBox32.Controls.Add(Me.txtNFe_CFOP_Tributado)
        Me.StiGroupBox32.Controls.Add(Me.Label76)
        Me.StiGroupBox32.Controls.Add(Me.txtNFe_CFOP_Subs)
        Me.StiGroupBox32.Controls.Add(Me.Label78)
        Me.StiGroupBox32.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox32.Location = New System.Drawing.Point(13, 14)
        Me.StiGroupBox32.Name = "StiGroupBox32"
        Me.StiGroupBox32.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox32.Size = New System.Drawing.Size(342, 282)
        Me.StiGroupBox32.TabIndex = 0
        Me.StiGroupBox32.TabStop = False
        Me.StiGroupBox32.Text = "Parâmetros Fiscais NF-e"
        '
        'chkNFe_ApresentarTextoLeiOlhoNoImposto
        '
        Me.chkNFe_ApresentarTextoLeiOlhoNoImposto.Location = New System.Drawing.Point(16, 134)
        Me.chkNFe_ApresentarTextoLeiOlhoNoImposto.Name = "chkNFe_ApresentarTextoLeiOlhoNoImposto"
        Me.chkNFe_ApresentarTextoLeiOlhoNoImposto.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkNFe_ApresentarTextoLeiOlhoNoImposto.Properties.Appearance.Options.UseForeColor = True
        Me.chkNFe_ApresentarTextoLeiOlhoNoImposto.Properties.Caption = "Apresentar texto Lei Olho No Imposto"
        Me.chkNFe_ApresentarTextoLeiOlhoNoImposto.Size = New System.Drawing.Size(232, 19)
        Me.chkNFe_ApresentarTextoLeiOlhoNoImposto.TabIndex = 262
        Me.chkNFe_ApresentarTextoLeiOlhoNoImposto.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtNFe_NatOp
        '
        Me.txtNFe_NatOp.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFe_NatOp.BackColor = System.Drawing.Color.White
        Me.txtNFe_NatOp.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Azul
        Me.txtNFe_NatOp.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFe_NatOp.Foco = Controles.TextoNumerico.TipoGotFocus.ApenasCorDeFundo
        Me.txtNFe_NatOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFe_NatOp.ForeColor = System.Drawing.Color.Navy
        Me.txtNFe_NatOp.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtNFe_NatOp.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Descricao_Produto
        Me.txtNFe_NatOp.Location = New System.Drawing.Point(144, 18)
        Me.txtNFe_NatOp.MaxLength = 60
        Me.txtNFe_NatOp.MostrarMensagem = True
        Me.txtNFe_NatOp.Name = "txtNFe_NatOp"
        Me.txtNFe_NatOp.Size = New System.Drawing.Size(173, 20)
        Me.txtNFe_NatOp.TabIndex = 0
        Me.txtNFe_NatOp.Tag = "OBRIGATORIO"
        '
        'lblNatOper
        '
        Me.lblNatOper.AutoSize = True
        Me.lblNatOper.BackColor = System.Drawing.Color.Transparent
        Me.lblNatOper.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNatOper.ForeColor = System.Drawing.Color.Navy
        Me.lblNatOper.Location = New System.Drawing.Point(15, 20)
        Me.lblNatOper.Name = "lblNatOper"
        Me.lblNatOper.Size = New System.Drawing.Size(120, 13)
        Me.lblNatOper.TabIndex = 268
        Me.lblNatOper.Text = "Natureza de Operação:"
        Me.lblNatOper.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNFe_CFOP_Servico
        '
        Me.txtNFe_CFOP_Servico.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFe_CFOP_Servico.BackColor = System.Drawing.Color.White
        Me.txtNFe_CFOP_Servico.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Azul
        Me.txtNFe_CFOP_Servico.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFe_CFOP_Servico.Foco = Controles.TextoNumerico.TipoGotFocus.ApenasCorDeFundo
        Me.txtNFe_CFOP_Servico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFe_CFOP_Servico.ForeColor = System.Drawing.Color.Navy
        Me.txtNFe_CFOP_Servico.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Inteiro
        Me.txtNFe_CFOP_Servico.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNFe_CFOP_Servico.Location = New System.Drawing.Point(144, 108)
        Me.txtNFe_CFOP_Servico.MaxLength = 4
        Me.txtNFe_CFOP_Servico.MostrarMensagem = True
        Me.txtNFe_CFOP_Servico.Name = "txtNFe_CFOP_Servico"
        Me.txtNFe_CFOP_Servico.Size = New System.Drawing.Size(173, 20)
        Me.txtNFe_CFOP_Servico.TabIndex = 3
        Me.txtNFe_CFOP_Servico.Tag = "OBRIGATORIO"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Navy
        Me.Label75.Location = New System.Drawing.Point(15, 110)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(76, 13)
        Me.Label75.TabIndex = 260
        Me.Label75.Text = "CFOP Serviço:"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNFe_CFOP_Tributado
        '
        Me.txtNFe_CFOP_Tributado.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFe_CFOP_Tributado.BackColor = System.Drawing.Color.White
        Me.txtNFe_CFOP_Tributado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Azul
        Me.txtNFe_CFOP_Tributado.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFe_CFOP_Tributado.Foco = Controles.TextoNumerico.TipoGotFocus.ApenasCorDeFundo
        Me.txtNFe_CFOP_Tributado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFe_CFOP_Tributado.ForeColor = System.Drawing.Color.Navy
        Me.txtNFe_CFOP_Tributado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Inteiro
        Me.txtNFe_CFOP_Tributado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNFe_CFOP_Tributado.Location = New System.Drawing.Point(144, 78)
        Me.txtNFe_CFOP_Tributado.MaxLength = 4
        Me.txtNFe_CFOP_Tributado.MostrarMensagem = True
        Me.txtNFe_CFOP_Tributado.Name = "txtNFe_CFOP_Tributado"
        Me.txtNFe_CFOP_Tributado.Size = New System.Drawing.Size(173, 20)
        Me.txtNFe_CFOP_Tributado.TabIndex = 2
        Me.txtNFe_CFOP_Tributado.Tag = "OBRIGATORIO"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Navy
        Me.Label76.Location = New System.Drawing.Point(15, 80)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(87, 13)
        Me.Label76.TabIndex = 258
        Me.Label76.Text = "CFOP Tributado:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNFe_CFOP_Subs
        '
        Me.txtNFe_CFOP_Subs.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFe_CFOP_Subs.BackColor = System.Drawing.Color.White
        Me.txtNFe_CFOP_Subs.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Azul
        Me.txtNFe_CFOP_Subs.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNFe_CFOP_Subs.Foco = Controles.TextoNumerico.TipoGotFocus.ApenasCorDeFundo
        Me.txtNFe_CFOP_Subs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFe_CFOP_Subs.ForeColor = System.Drawing.Color.Navy
        Me.txtNFe_CFOP_Subs.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Inteiro
        Me.txtNFe_CFOP_Subs.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNFe_CFOP_Subs.Location = New System.Drawing.Point(144, 48)
        Me.txtNFe_CFOP_Subs.MaxLength = 4
        Me.txtNFe_CFOP_Subs.MostrarMensagem = True
        Me.txtNFe_CFOP_Subs.Name = "txtNFe_CFOP_Subs"
        Me.txtNFe_CFOP_Subs.Size = New System.Drawing.Size(173, 20)
        Me.txtNFe_CFOP_Subs.TabIndex = 1
        Me.txtNFe_CFOP_Subs.Tag = "OBRIGATORIO"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Navy
        Me.Label78.Location = New System.Drawing.Point(15, 50)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(99, 13)
        Me.Label78.TabIndex = 256
        Me.Label78.Text = "CFOP Substituição:"

    End Sub
#End Region


End Class
