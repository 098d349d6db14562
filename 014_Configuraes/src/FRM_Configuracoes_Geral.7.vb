Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Configuracoes_Geral))
        'txtCaixa_N_Maxima_Pendencia
        '
        Me.txtCaixa_N_Maxima_Pendencia.MaxLength = 2
        Me.txtCaixa_N_Maxima_Pendencia.MostrarMensagem = True
        Me.txtCaixa_N_Maxima_Pendencia.Name = "txtCaixa_N_Maxima_Pendencia"
        Me.txtCaixa_N_Maxima_Pendencia.Size = New System.Drawing.Size(42, 20)
        Me.txtCaixa_N_Maxima_Pendencia.TabIndex = 342
        Me.txtCaixa_N_Maxima_Pendencia.Tag = "OBRIGATORIO"
        Me.txtCaixa_N_Maxima_Pendencia.Text = "0"
        '
        'rbFechamentoCaixaMaximo
        '
        Me.rbFechamentoCaixaMaximo.AutoSize = True
        Me.rbFechamentoCaixaMaximo.ForeColor = System.Drawing.Color.Navy
        Me.rbFechamentoCaixaMaximo.Location = New System.Drawing.Point(9, 84)
        Me.rbFechamentoCaixaMaximo.Name = "rbFechamentoCaixaMaximo"
        Me.rbFechamentoCaixaMaximo.Size = New System.Drawing.Size(212, 17)
        Me.rbFechamentoCaixaMaximo.TabIndex = 340
        Me.rbFechamentoCaixaMaximo.TabStop = True
        Me.rbFechamentoCaixaMaximo.Text = "Limite máximo para pendência de envio"
        Me.rbFechamentoCaixaMaximo.UseVisualStyleBackColor = True
        '
        'rbTravamentoCaixaMensal
        '
        Me.rbTravamentoCaixaMensal.AutoSize = True
        Me.rbTravamentoCaixaMensal.ForeColor = System.Drawing.Color.Navy
        Me.rbTravamentoCaixaMensal.Location = New System.Drawing.Point(9, 61)
        Me.rbTravamentoCaixaMensal.Name = "rbTravamentoCaixaMensal"
        Me.rbTravamentoCaixaMensal.Size = New System.Drawing.Size(251, 17)
        Me.rbTravamentoCaixaMensal.TabIndex = 339
        Me.rbTravamentoCaixaMensal.TabStop = True
        Me.rbTravamentoCaixaMensal.Text = "Dia limite (mensal) para o envio do Fechamento"
        Me.rbTravamentoCaixaMensal.UseVisualStyleBackColor = True
        '
        'rbTravamentoCaixaNumero
        '
        Me.rbTravamentoCaixaNumero.AutoSize = True
        Me.rbTravamentoCaixaNumero.ForeColor = System.Drawing.Color.Navy
        Me.rbTravamentoCaixaNumero.Location = New System.Drawing.Point(10, 39)
        Me.rbTravamentoCaixaNumero.Name = "rbTravamentoCaixaNumero"
        Me.rbTravamentoCaixaNumero.Size = New System.Drawing.Size(229, 17)
        Me.rbTravamentoCaixaNumero.TabIndex = 338
        Me.rbTravamentoCaixaNumero.TabStop = True
        Me.rbTravamentoCaixaNumero.Text = "Nº de Fechamentos Pendentes Permitidos:"
        Me.rbTravamentoCaixaNumero.UseVisualStyleBackColor = True
        '
        'chkCaixa_Controle_Envio_Fechamento_Franquia
        '
        Me.chkCaixa_Controle_Envio_Fechamento_Franquia.Location = New System.Drawing.Point(7, 19)
        Me.chkCaixa_Controle_Envio_Fechamento_Franquia.Name = "chkCaixa_Controle_Envio_Fechamento_Franquia"
        Me.chkCaixa_Controle_Envio_Fechamento_Franquia.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Controle_Envio_Fechamento_Franquia.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Controle_Envio_Fechamento_Franquia.Properties.Caption = "Usar Controle de Envio de Fechamentos p/ Central"
        Me.chkCaixa_Controle_Envio_Fechamento_Franquia.Size = New System.Drawing.Size(288, 19)
        Me.chkCaixa_Controle_Envio_Fechamento_Franquia.TabIndex = 0
        Me.chkCaixa_Controle_Envio_Fechamento_Franquia.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtCaixa_N_Fechamentos_Pendentes_Permitidos
        '
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.AutoCompletar = Controles.TextoNumerico.SimNao.None
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.BackColor = System.Drawing.Color.White
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Disabled
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.Enabled = False
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.EnterTab = Controles.TextoNumerico.SimNao.None
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.ForeColor = System.Drawing.Color.Navy
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.Location = New System.Drawing.Point(301, 36)
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.MaxLength = 2
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.MostrarMensagem = True
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.Name = "txtCaixa_N_Fechamentos_Pendentes_Permitidos"
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.Size = New System.Drawing.Size(42, 20)
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.TabIndex = 1
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.Tag = "OBRIGATORIO"
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.Text = "0"
        '
        'StiGroupBox24
        '
        Me.StiGroupBox24.Controls.Add(Me.chkReclassProd)
        Me.StiGroupBox24.Controls.Add(Me.chkCaixa_Zera_Cupom)
        Me.StiGroupBox24.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox24.Location = New System.Drawing.Point(392, 400)
        Me.StiGroupBox24.Name = "StiGroupBox24"
        Me.StiGroupBox24.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox24.Size = New System.Drawing.Size(352, 80)
        Me.StiGroupBox24.TabIndex = 4
        Me.StiGroupBox24.Text = "Abertura de Caixa"
        '
        'chkReclassProd
        '
        Me.chkReclassProd.Location = New System.Drawing.Point(8, 48)
        Me.chkReclassProd.Name = "chkReclassProd"
        Me.chkReclassProd.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReclassProd.Properties.Appearance.Options.UseForeColor = True
        Me.chkReclassProd.Properties.Caption = "Gerar NFe de Reclassificação de Produtos"
        Me.chkReclassProd.Size = New System.Drawing.Size(224, 19)
        Me.chkReclassProd.TabIndex = 1
        Me.chkReclassProd.ToolTip = "Gera NFe de ""Reclassificação de Produtos"" conforme Requisito XXXVIII-A do PAF-ECF."
        Me.chkReclassProd.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Zera_Cupom
        '
        Me.chkCaixa_Zera_Cupom.Location = New System.Drawing.Point(8, 24)
        Me.chkCaixa_Zera_Cupom.Name = "chkCaixa_Zera_Cupom"
        Me.chkCaixa_Zera_Cupom.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Zera_Cupom.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Zera_Cupom.Properties.Caption = "Zerar Cupom 1 Vez ao Dia"
        Me.chkCaixa_Zera_Cupom.Size = New System.Drawing.Size(176, 19)
        Me.chkCaixa_Zera_Cupom.TabIndex = 0
        Me.chkCaixa_Zera_Cupom.ToolTip = resources.GetString("chkCaixa_Zera_Cupom.ToolTip")
        Me.chkCaixa_Zera_Cupom.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Arquivo
        '
        Me.chkCaixa_Arquivo.EditValue = True
        Me.chkCaixa_Arquivo.Location = New System.Drawing.Point(392, 400)
        Me.chkCaixa_Arquivo.Name = "chkCaixa_Arquivo"
        Me.chkCaixa_Arquivo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkCaixa_Arquivo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Arquivo.Properties.Appearance.Options.UseFont = True
        Me.chkCaixa_Arquivo.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Arquivo.Properties.Caption = "Arquivo (Config Abandonada)"
        Me.chkCaixa_Arquivo.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkCaixa_Arquivo.Size = New System.Drawing.Size(248, 22)
        Me.chkCaixa_Arquivo.TabIndex = 4
        Me.chkCaixa_Arquivo.ToolTip = "Envia as informações de fechamento de caixa para um local determinado."
        Me.chkCaixa_Arquivo.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.chkCaixa_Arquivo.Visible = False
        '
        'PnArquivo
        '
        Me.PnArquivo.Controls.Add(Me.chkCaixa_Copia_Subdiretorio_3_FTP)
        Me.PnArquivo.Controls.Add(Me.chkCaixa_Copia_Subdiretorio_2_FTP)
        Me.PnArquivo.Controls.Add(Me.txtCaixa_Subdiretorio_FTP)
        Me.PnArquivo.Controls.Add(Me.Label51)
        Me.PnArquivo.Controls.Add(Me.chkCaixa_Copia_3_FTP)
        Me.PnArquivo.Controls.Add(Me.chkGerarArquivoFechamentoMDB)
        Me.PnArquivo.Controls.Add(Me.chkCaixa_Copia_2_FTP)
        Me.PnArquivo.Controls.Add(Me.chkCaixa_FTP)
        Me.PnArquivo.Controls.Add(Me.chkCaixa_Baixar_Estoque_Local)
        Me.PnArquivo.Controls.Add(Me.chkCaixa_Manter_Vendas_Local)
        Me.PnArquivo.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnArquivo.Location = New System.Drawing.Point(392, 41)
        Me.PnArquivo.Name = "PnArquivo"
        Me.PnArquivo.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnArquivo.Size = New System.Drawing.Size(352, 231)
        Me.PnArquivo.TabIndex = 2
        Me.PnArquivo.TabStop = False
        Me.PnArquivo.Text = "Remoto"
        '
        'chkCaixa_Copia_Subdiretorio_3_FTP
        '
        Me.chkCaixa_Copia_Subdiretorio_3_FTP.Location = New System.Drawing.Point(8, 155)
        Me.chkCaixa_Copia_Subdiretorio_3_FTP.Name = "chkCaixa_Copia_Subdiretorio_3_FTP"
        Me.chkCaixa_Copia_Subdiretorio_3_FTP.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Copia_Subdiretorio_3_FTP.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Copia_Subdiretorio_3_FTP.Properties.Caption = "Copia para Subdiretorio 3º FTP"
        Me.chkCaixa_Copia_Subdiretorio_3_FTP.Size = New System.Drawing.Size(208, 19)
        Me.chkCaixa_Copia_Subdiretorio_3_FTP.TabIndex = 5
        Me.chkCaixa_Copia_Subdiretorio_3_FTP.ToolTip = "Envia as informações de fechamento de caixa para uma subpasta via FTP."
        Me.chkCaixa_Copia_Subdiretorio_3_FTP.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Copia_Subdiretorio_2_FTP
        '
        Me.chkCaixa_Copia_Subdiretorio_2_FTP.Location = New System.Drawing.Point(8, 108)
        Me.chkCaixa_Copia_Subdiretorio_2_FTP.Name = "chkCaixa_Copia_Subdiretorio_2_FTP"
        Me.chkCaixa_Copia_Subdiretorio_2_FTP.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Copia_Subdiretorio_2_FTP.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Copia_Subdiretorio_2_FTP.Properties.Caption = "Copia para Subdiretorio 2º FTP"
        Me.chkCaixa_Copia_Subdiretorio_2_FTP.Size = New System.Drawing.Size(224, 19)
        Me.chkCaixa_Copia_Subdiretorio_2_FTP.TabIndex = 3
        Me.chkCaixa_Copia_Subdiretorio_2_FTP.ToolTip = "Envia as informações de fechamento de caixa para uma subpasta via FTP."
        Me.chkCaixa_Copia_Subdiretorio_2_FTP.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtCaixa_Subdiretorio_FTP
        '
        Me.txtCaixa_Subdiretorio_FTP.AutoCompletar = Controles.TextoNumerico.SimNao.None
        Me.txtCaixa_Subdiretorio_FTP.BackColor = System.Drawing.Color.White
        Me.txtCaixa_Subdiretorio_FTP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Disabled
        Me.txtCaixa_Subdiretorio_FTP.EnterTab = Controles.TextoNumerico.SimNao.None
        Me.txtCaixa_Subdiretorio_FTP.Foco = Controles.TextoNumerico.TipoGotFocus.None
        Me.txtCaixa_Subdiretorio_FTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaixa_Subdiretorio_FTP.ForeColor = System.Drawing.Color.Navy
        Me.txtCaixa_Subdiretorio_FTP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtCaixa_Subdiretorio_FTP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtCaixa_Subdiretorio_FTP.Location = New System.Drawing.Point(102, 62)
        Me.txtCaixa_Subdiretorio_FTP.MaxLength = 20
        Me.txtCaixa_Subdiretorio_FTP.MostrarMensagem = True
        Me.txtCaixa_Subdiretorio_FTP.Name = "txtCaixa_Subdiretorio_FTP"
        Me.txtCaixa_Subdiretorio_FTP.Size = New System.Drawing.Size(136, 20)
        Me.txtCaixa_Subdiretorio_FTP.TabIndex = 1
        Me.txtCaixa_Subdiretorio_FTP.Tag = "OBRIGATORIO"
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Navy
        Me.Label51.Location = New System.Drawing.Point(6, 62)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(112, 20)
        Me.Label51.TabIndex = 339
        Me.Label51.Text = "Subdiretorio FTP:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCaixa_Copia_3_FTP
        '
        Me.chkCaixa_Copia_3_FTP.Location = New System.Drawing.Point(8, 131)
        Me.chkCaixa_Copia_3_FTP.Name = "chkCaixa_Copia_3_FTP"
        Me.chkCaixa_Copia_3_FTP.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Copia_3_FTP.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Copia_3_FTP.Properties.Caption = "Copia para 3º FTP"
        Me.chkCaixa_Copia_3_FTP.Size = New System.Drawing.Size(144, 19)
        Me.chkCaixa_Copia_3_FTP.TabIndex = 4
        Me.chkCaixa_Copia_3_FTP.ToolTip = "Envia as informações de fechamento de caixa para uma subpasta via FTP."
        Me.chkCaixa_Copia_3_FTP.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkGerarArquivoFechamentoMDB
        '
        Me.chkGerarArquivoFechamentoMDB.Location = New System.Drawing.Point(8, 19)
        Me.chkGerarArquivoFechamentoMDB.Name = "chkGerarArquivoFechamentoMDB"
        Me.chkGerarArquivoFechamentoMDB.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkGerarArquivoFechamentoMDB.Properties.Appearance.Options.UseForeColor = True
        Me.chkGerarArquivoFechamentoMDB.Properties.Caption = "Gerar Arquivo de Fechamento de Caixa"
        Me.chkGerarArquivoFechamentoMDB.Size = New System.Drawing.Size(224, 19)
        Me.chkGerarArquivoFechamentoMDB.TabIndex = 2
        Me.chkGerarArquivoFechamentoMDB.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Copia_2_FTP
        '
        Me.chkCaixa_Copia_2_FTP.Location = New System.Drawing.Point(8, 85)
        Me.chkCaixa_Copia_2_FTP.Name = "chkCaixa_Copia_2_FTP"
        Me.chkCaixa_Copia_2_FTP.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Copia_2_FTP.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Copia_2_FTP.Properties.Caption = "Copia para 2º FTP"
        Me.chkCaixa_Copia_2_FTP.Size = New System.Drawing.Size(144, 19)
        Me.chkCaixa_Copia_2_FTP.TabIndex = 2
        Me.chkCaixa_Copia_2_FTP.ToolTip = "Envia as informações de fechamento de caixa para uma subpasta via FTP."
        Me.chkCaixa_Copia_2_FTP.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_FTP
        '
        Me.chkCaixa_FTP.Location = New System.Drawing.Point(8, 40)
        Me.chkCaixa_FTP.Name = "chkCaixa_FTP"
        Me.chkCaixa_FTP.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_FTP.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_FTP.Properties.Caption = "Envio do Arquivo de Fechamento em FTP"
        Me.chkCaixa_FTP.Size = New System.Drawing.Size(264, 19)
        Me.chkCaixa_FTP.TabIndex = 0
        Me.chkCaixa_FTP.ToolTip = "Envia as informações de fechamento de caixa via FTP."
        Me.chkCaixa_FTP.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Baixar_Estoque_Local
        '
        Me.chkCaixa_Baixar_Estoque_Local.EditValue = True
        Me.chkCaixa_Baixar_Estoque_Local.Location = New System.Drawing.Point(8, 203)
        Me.chkCaixa_Baixar_Estoque_Local.Name = "chkCaixa_Baixar_Estoque_Local"
        Me.chkCaixa_Baixar_Estoque_Local.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Baixar_Estoque_Local.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Baixar_Estoque_Local.Properties.Caption = "Baixar Estoque Local"
        Me.chkCaixa_Baixar_Estoque_Local.Size = New System.Drawing.Size(176, 19)
        Me.chkCaixa_Baixar_Estoque_Local.TabIndex = 7
        Me.chkCaixa_Baixar_Estoque_Local.ToolTip = "Quando configurado para fechamento de caixa em arquivo baixa o estoque dos produto" & _
            "s local também."
        Me.chkCaixa_Baixar_Estoque_Local.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Manter_Vendas_Local
        '
        Me.chkCaixa_Manter_Vendas_Local.EditValue = True
        Me.chkCaixa_Manter_Vendas_Local.Location = New System.Drawing.Point(8, 179)
        Me.chkCaixa_Manter_Vendas_Local.Name = "chkCaixa_Manter_Vendas_Local"
        Me.chkCaixa_Manter_Vendas_Local.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Manter_Vendas_Local.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Manter_Vendas_Local.Properties.Caption = "Manter Cópia das Vendas Local"
        Me.chkCaixa_Manter_Vendas_Local.Size = New System.Drawing.Size(264, 19)
        Me.chkCaixa_Manter_Vendas_Local.TabIndex = 6
        Me.chkCaixa_Manter_Vendas_Local.ToolTip = "Quando configurado para fechamento de caixa em arquivo guarda uma cópia das infor" & _
            "mações local."
        Me.chkCaixa_Manter_Vendas_Local.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'PnFitaCaixa
        '
        Me.PnFitaCaixa.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Comissoes)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Venda_Fornecedor)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Venda_Setor)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Venda_Hora)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Ticket_Medio)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Contas_Reimpressas)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Cupons_Recebidos)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Creditos)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Produtos_Cancelados)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Contas_Canceladas)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Cortesia)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Assinada)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Detalhes_Sangria)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Fechamento_Reduzido)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Conciliacao)
        Me.PnFitaCaixa.Controls.Add(Me.chkCaixa_Imprimir_Zera_Caixa)
        Me.PnFitaCaixa.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.PnFitaCaixa.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnFitaCaixa.Location = New System.Drawing.Point(16, 16)
        Me.PnFitaCaixa.Name = "PnFitaCaixa"
        Me.PnFitaCaixa.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnFitaCaixa.Size = New System.Drawing.Size(352, 464)
        Me.PnFitaCaixa.TabIndex = 0
        Me.PnFitaCaixa.TabStop = False
        Me.PnFitaCaixa.Text = "Fita de Fechamento"
        '
        'chkCaixa_Imprimir_Detalhes_Comissoes
        '
        Me.chkCaixa_Imprimir_Detalhes_Comissoes.Location = New System.Drawing.Point(8, 432)
        Me.chkCaixa_Imprimir_Detalhes_Comissoes.Name = "chkCaixa_Imprimir_Detalhes_Comissoes"
        Me.chkCaixa_Imprimir_Detalhes_Comissoes.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Comissoes.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Comissoes.Properties.Caption = "Imprimir Detalhes de Comissões"
        Me.chkCaixa_Imprimir_Detalhes_Comissoes.Size = New System.Drawing.Size(248, 19)
        Me.chkCaixa_Imprimir_Detalhes_Comissoes.TabIndex = 17
        Me.chkCaixa_Imprimir_Detalhes_Comissoes.ToolTip = "Imprime o total de comissões esperada e realizada de cada atendente."
        Me.chkCaixa_Imprimir_Detalhes_Comissoes.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo
        '
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo.Location = New System.Drawing.Point(8, 264)
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo.Name = "chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo"
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo.Properties.Caption = "Imprimir Detalhes de Produtos Vendidos por Código"
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo.Size = New System.Drawing.Size(320, 19)
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo.TabIndex = 10
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo.ToolTip = "Imprime os produtos vendidos por ordem de código sem agrupamento (é necessário se" & _
            "lecionar também a opção de cima)"
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Venda_Fornecedor
        '
        Me.chkCaixa_Imprimir_Detalhes_Venda_Fornecedor.Location = New System.Drawing.Point(8, 410)
        Me.chkCaixa_Imprimir_Detalhes_Venda_Fornecedor.Name = "chkCaixa_Imprimir_Detalhes_Venda_Fornecedor"
        Me.chkCaixa_Imprimir_Detalhes_Venda_Fornecedor.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Venda_Fornecedor.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Venda_Fornecedor.Properties.Caption = "Imprimir Detalhes de Vendas por Fornecedor"
        Me.chkCaixa_Imprimir_Detalhes_Venda_Fornecedor.Size = New System.Drawing.Size(288, 19)
        Me.chkCaixa_Imprimir_Detalhes_Venda_Fornecedor.TabIndex = 16
        Me.chkCaixa_Imprimir_Detalhes_Venda_Fornecedor.ToolTip = "Imprime o total de vendas por fornecedor de produtos"
        Me.chkCaixa_Imprimir_Detalhes_Venda_Fornecedor.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Venda_Setor
        '
        Me.chkCaixa_Imprimir_Detalhes_Venda_Setor.Location = New System.Drawing.Point(8, 384)
        Me.chkCaixa_Imprimir_Detalhes_Venda_Setor.Name = "chkCaixa_Imprimir_Detalhes_Venda_Setor"
        Me.chkCaixa_Imprimir_Detalhes_Venda_Setor.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Venda_Setor.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Venda_Setor.Properties.Caption = "Imprimir Detalhes de Vendas por Setor"
        Me.chkCaixa_Imprimir_Detalhes_Venda_Setor.Size = New System.Drawing.Size(248, 19)
        Me.chkCaixa_Imprimir_Detalhes_Venda_Setor.TabIndex = 15
        Me.chkCaixa_Imprimir_Detalhes_Venda_Setor.ToolTip = "Imprime as vendas por setores (mesa, balcão e entregas)"
        Me.chkCaixa_Imprimir_Detalhes_Venda_Setor.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Venda_Hora
        '
        Me.chkCaixa_Imprimir_Detalhes_Venda_Hora.Location = New System.Drawing.Point(8, 359)
        Me.chkCaixa_Imprimir_Detalhes_Venda_Hora.Name = "chkCaixa_Imprimir_Detalhes_Venda_Hora"
        Me.chkCaixa_Imprimir_Detalhes_Venda_Hora.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Venda_Hora.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Venda_Hora.Properties.Caption = "Imprimir Detalhes de Vendas por Hora"
        Me.chkCaixa_Imprimir_Detalhes_Venda_Hora.Size = New System.Drawing.Size(240, 19)
        Me.chkCaixa_Imprimir_Detalhes_Venda_Hora.TabIndex = 14
        Me.chkCaixa_Imprimir_Detalhes_Venda_Hora.ToolTip = "Imprime venda de produtos por hora no fechamento de caixa"
        Me.chkCaixa_Imprimir_Detalhes_Venda_Hora.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Ticket_Medio
        '
        Me.chkCaixa_Imprimir_Detalhes_Ticket_Medio.Location = New System.Drawing.Point(8, 335)
        Me.chkCaixa_Imprimir_Detalhes_Ticket_Medio.Name = "chkCaixa_Imprimir_Detalhes_Ticket_Medio"
        Me.chkCaixa_Imprimir_Detalhes_Ticket_Medio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Ticket_Medio.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Ticket_Medio.Properties.Caption = "Imprimir Detalhes de Ticket Médio"
        Me.chkCaixa_Imprimir_Detalhes_Ticket_Medio.Size = New System.Drawing.Size(240, 19)
        Me.chkCaixa_Imprimir_Detalhes_Ticket_Medio.TabIndex = 13
        Me.chkCaixa_Imprimir_Detalhes_Ticket_Medio.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Contas_Reimpressas
        '
        Me.chkCaixa_Imprimir_Detalhes_Contas_Reimpressas.Location = New System.Drawing.Point(8, 311)
        Me.chkCaixa_Imprimir_Detalhes_Contas_Reimpressas.Name = "chkCaixa_Imprimir_Detalhes_Contas_Reimpressas"
        Me.chkCaixa_Imprimir_Detalhes_Contas_Reimpressas.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Contas_Reimpressas.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Contas_Reimpressas.Properties.Caption = "Imprimir Detalhes de Contas Reimpressas"
        Me.chkCaixa_Imprimir_Detalhes_Contas_Reimpressas.Size = New System.Drawing.Size(288, 19)
        Me.chkCaixa_Imprimir_Detalhes_Contas_Reimpressas.TabIndex = 12
        Me.chkCaixa_Imprimir_Detalhes_Contas_Reimpressas.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Cupons_Recebidos
        '
        Me.chkCaixa_Imprimir_Detalhes_Cupons_Recebidos.Location = New System.Drawing.Point(8, 287)
        Me.chkCaixa_Imprimir_Detalhes_Cupons_Recebidos.Name = "chkCaixa_Imprimir_Detalhes_Cupons_Recebidos"
        Me.chkCaixa_Imprimir_Detalhes_Cupons_Recebidos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Cupons_Recebidos.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Cupons_Recebidos.Properties.Caption = "Imprimir Detalhes de Cupons Recebidos"
        Me.chkCaixa_Imprimir_Detalhes_Cupons_Recebidos.Size = New System.Drawing.Size(264, 19)
        Me.chkCaixa_Imprimir_Detalhes_Cupons_Recebidos.TabIndex = 11
        Me.chkCaixa_Imprimir_Detalhes_Cupons_Recebidos.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Creditos
        '
        Me.chkCaixa_Imprimir_Detalhes_Creditos.Location = New System.Drawing.Point(8, 144)
        Me.chkCaixa_Imprimir_Detalhes_Creditos.Name = "chkCaixa_Imprimir_Detalhes_Creditos"
        Me.chkCaixa_Imprimir_Detalhes_Creditos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Creditos.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Creditos.Properties.Caption = "Imprimir Detalhes de Créditos"
        Me.chkCaixa_Imprimir_Detalhes_Creditos.Size = New System.Drawing.Size(208, 19)
        Me.chkCaixa_Imprimir_Detalhes_Creditos.TabIndex = 5
        Me.chkCaixa_Imprimir_Detalhes_Creditos.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Produtos_Vendidos
        '
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos.Location = New System.Drawing.Point(8, 240)
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos.Name = "chkCaixa_Imprimir_Detalhes_Produtos_Vendidos"
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos.Properties.Caption = "Imprimir Detalhes de Produtos Vendidos"
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos.Size = New System.Drawing.Size(280, 19)
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos.TabIndex = 9
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Produtos_Cancelados
        '
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Cancelados.Location = New System.Drawing.Point(8, 216)
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Cancelados.Name = "chkCaixa_Imprimir_Detalhes_Produtos_Cancelados"
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Cancelados.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Cancelados.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Cancelados.Properties.Caption = "Imprimir Detalhes de Produtos Cancelados"
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Cancelados.Size = New System.Drawing.Size(288, 19)
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Cancelados.TabIndex = 8
        Me.chkCaixa_Imprimir_Detalhes_Produtos_Cancelados.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Contas_Canceladas
        '
        Me.chkCaixa_Imprimir_Detalhes_Contas_Canceladas.Location = New System.Drawing.Point(8, 192)
        Me.chkCaixa_Imprimir_Detalhes_Contas_Canceladas.Name = "chkCaixa_Imprimir_Detalhes_Contas_Canceladas"
        Me.chkCaixa_Imprimir_Detalhes_Contas_Canceladas.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Contas_Canceladas.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Contas_Canceladas.Properties.Caption = "Imprimir Detalhes de Contas Canceladas"
        Me.chkCaixa_Imprimir_Detalhes_Contas_Canceladas.Size = New System.Drawing.Size(264, 19)
        Me.chkCaixa_Imprimir_Detalhes_Contas_Canceladas.TabIndex = 7
        Me.chkCaixa_Imprimir_Detalhes_Contas_Canceladas.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Cortesia
        '
        Me.chkCaixa_Imprimir_Detalhes_Cortesia.Location = New System.Drawing.Point(8, 168)
        Me.chkCaixa_Imprimir_Detalhes_Cortesia.Name = "chkCaixa_Imprimir_Detalhes_Cortesia"
        Me.chkCaixa_Imprimir_Detalhes_Cortesia.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Cortesia.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Cortesia.Properties.Caption = "Imprimir Detalhes de Cortesias"
        Me.chkCaixa_Imprimir_Detalhes_Cortesia.Size = New System.Drawing.Size(216, 19)
        Me.chkCaixa_Imprimir_Detalhes_Cortesia.TabIndex = 6
        Me.chkCaixa_Imprimir_Detalhes_Cortesia.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Assinada
        '
        Me.chkCaixa_Imprimir_Detalhes_Assinada.Location = New System.Drawing.Point(8, 120)
        Me.chkCaixa_Imprimir_Detalhes_Assinada.Name = "chkCaixa_Imprimir_Detalhes_Assinada"
        Me.chkCaixa_Imprimir_Detalhes_Assinada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Assinada.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Assinada.Properties.Caption = "Imprimir Detalhes de Assinadas"
        Me.chkCaixa_Imprimir_Detalhes_Assinada.Size = New System.Drawing.Size(216, 19)
        Me.chkCaixa_Imprimir_Detalhes_Assinada.TabIndex = 4
        Me.chkCaixa_Imprimir_Detalhes_Assinada.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Detalhes_Sangria
        '
        Me.chkCaixa_Imprimir_Detalhes_Sangria.Location = New System.Drawing.Point(8, 96)
        Me.chkCaixa_Imprimir_Detalhes_Sangria.Name = "chkCaixa_Imprimir_Detalhes_Sangria"
        Me.chkCaixa_Imprimir_Detalhes_Sangria.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Detalhes_Sangria.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Detalhes_Sangria.Properties.Caption = "Imprimir Detalhes de Sangrias"
        Me.chkCaixa_Imprimir_Detalhes_Sangria.Size = New System.Drawing.Size(216, 19)
        Me.chkCaixa_Imprimir_Detalhes_Sangria.TabIndex = 3
        Me.chkCaixa_Imprimir_Detalhes_Sangria.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Fechamento_Reduzido
        '
        Me.chkCaixa_Imprimir_Fechamento_Reduzido.Location = New System.Drawing.Point(8, 24)
        Me.chkCaixa_Imprimir_Fechamento_Reduzido.Name = "chkCaixa_Imprimir_Fechamento_Reduzido"
        Me.chkCaixa_Imprimir_Fechamento_Reduzido.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Fechamento_Reduzido.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Fechamento_Reduzido.Properties.Caption = "Imprimir Fechamento de Caixa Reduzido"
        Me.chkCaixa_Imprimir_Fechamento_Reduzido.Size = New System.Drawing.Size(264, 19)
        Me.chkCaixa_Imprimir_Fechamento_Reduzido.TabIndex = 0
        Me.chkCaixa_Imprimir_Fechamento_Reduzido.ToolTip = "Impresso apenas com as informações do fechamento (sem valores)."
        Me.chkCaixa_Imprimir_Fechamento_Reduzido.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Conciliacao
        '
        Me.chkCaixa_Imprimir_Conciliacao.EditValue = True
        Me.chkCaixa_Imprimir_Conciliacao.Location = New System.Drawing.Point(8, 48)
        Me.chkCaixa_Imprimir_Conciliacao.Name = "chkCaixa_Imprimir_Conciliacao"
        Me.chkCaixa_Imprimir_Conciliacao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Conciliacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Conciliacao.Properties.Caption = "Imprimir Conciliação (Mster Chef x Digitado)"
        Me.chkCaixa_Imprimir_Conciliacao.Size = New System.Drawing.Size(296, 19)
        Me.chkCaixa_Imprimir_Conciliacao.TabIndex = 1
        Me.chkCaixa_Imprimir_Conciliacao.ToolTip = "Exibe no impresso de fechamento de caixa a conciliação entre o valor apurado no s" & _
            "istema e o valor apurado pelo operador."
        Me.chkCaixa_Imprimir_Conciliacao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Imprimir_Zera_Caixa
        '
        Me.chkCaixa_Imprimir_Zera_Caixa.EditValue = True
        Me.chkCaixa_Imprimir_Zera_Caixa.Location = New System.Drawing.Point(8, 72)
        Me.chkCaixa_Imprimir_Zera_Caixa.Name = "chkCaixa_Imprimir_Zera_Caixa"
        Me.chkCaixa_Imprimir_Zera_Caixa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Imprimir_Zera_Caixa.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Imprimir_Zera_Caixa.Properties.Caption = "Imprimir Zera Caixa"
        Me.chkCaixa_Imprimir_Zera_Caixa.Size = New System.Drawing.Size(160, 19)
        Me.chkCaixa_Imprimir_Zera_Caixa.TabIndex = 2
        Me.chkCaixa_Imprimir_Zera_Caixa.ToolTip = "Exibe no impresso de fechamento de caixa uma conciliação entre Faturamento, Produ" & _
            "tos e Comissões."
        Me.chkCaixa_Imprimir_Zera_Caixa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Nao_Visualizar_Fechamento
        '
        Me.chkCaixa_Nao_Visualizar_Fechamento.Location = New System.Drawing.Point(400, 16)
        Me.chkCaixa_Nao_Visualizar_Fechamento.Name = "chkCaixa_Nao_Visualizar_Fechamento"
        Me.chkCaixa_Nao_Visualizar_Fechamento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Nao_Visualizar_Fechamento.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Nao_Visualizar_Fechamento.Properties.Caption = "Não Visualizar Fechamento"
        Me.chkCaixa_Nao_Visualizar_Fechamento.Size = New System.Drawing.Size(216, 19)
        Me.chkCaixa_Nao_Visualizar_Fechamento.TabIndex = 1
        Me.chkCaixa_Nao_Visualizar_Fechamento.ToolTip = "Oculta os valores recebidos no caixa."
        Me.chkCaixa_Nao_Visualizar_Fechamento.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCaixa_Fechamento_Arquivo
        '
        Me.chkCaixa_Fechamento_Arquivo.EditValue = True
        Me.chkCaixa_Fechamento_Arquivo.Location = New System.Drawing.Point(392, 400)
        Me.chkCaixa_Fechamento_Arquivo.Name = "chkCaixa_Fechamento_Arquivo"
        Me.chkCaixa_Fechamento_Arquivo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkCaixa_Fechamento_Arquivo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Fechamento_Arquivo.Properties.Appearance.Options.UseFont = True
        Me.chkCaixa_Fechamento_Arquivo.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Fechamento_Arquivo.Properties.Caption = "Fechamento de Caixa em Arquivo (Config Abandonada)"
        Me.chkCaixa_Fechamento_Arquivo.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkCaixa_Fechamento_Arquivo.Size = New System.Drawing.Size(344, 22)
        Me.chkCaixa_Fechamento_Arquivo.TabIndex = 5
        Me.chkCaixa_Fechamento_Arquivo.ToolTip = "Envia as informações de fechamento de caixa para um local determinado."
        Me.chkCaixa_Fechamento_Arquivo.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.chkCaixa_Fechamento_Arquivo.Visible = False
        '
        'TabPage_Config_Perifericos
        '
        Me.TabPage_Config_Perifericos.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Perifericos.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Perifericos.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Perifericos.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Perifericos.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Perifericos.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Perifericos.Controls.Add(Me.gboxPeriferico)
        Me.TabPage_Config_Perifericos.Name = "TabPage_Config_Perifericos"
        Me.TabPage_Config_Perifericos.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Perifericos.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Perifericos.Text = "&Perifericos"
        '
    End Sub

End Class
