Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClassesConfiguracoes
Imports Controles.TextoNumerico
Imports ClassesMisterChefNet.Sistemas
Imports DevExpress.XtraEditors.Repository
Imports Util.ConexaoComBancoDados

Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()

      '
      'lblSerieECF
      '
      Me.lblSerieECF.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblSerieECF.ForeColor = System.Drawing.Color.Navy
      Me.lblSerieECF.Location = New System.Drawing.Point(8, 88)
      Me.lblSerieECF.Name = "lblSerieECF"
      Me.lblSerieECF.Size = New System.Drawing.Size(96, 20)
      Me.lblSerieECF.TabIndex = 302
      Me.lblSerieECF.Text = "Série do ECF:"
      Me.lblSerieECF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom
      '
      Me.chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom.Location = New System.Drawing.Point(16, 279)
      Me.chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom.Name = "chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom"
      Me.chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
      Me.chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom.Properties.Appearance.Options.UseForeColor = True
      Me.chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom.Properties.Caption = "Não Imprimir Código Interno no Cupom"
      Me.chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom.Size = New System.Drawing.Size(248, 19)
      Me.chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom.TabIndex = 1
      Me.chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom.ToolTip = "Não imprime o nº do cupom interno no cupom fiscal."
      '
      'chkPerifericos_Imprimir_Conferencia_Produtos
      '
      Me.chkPerifericos_Imprimir_Conferencia_Produtos.EditValue = True
      Me.chkPerifericos_Imprimir_Conferencia_Produtos.Location = New System.Drawing.Point(16, 255)
      Me.chkPerifericos_Imprimir_Conferencia_Produtos.Name = "chkPerifericos_Imprimir_Conferencia_Produtos"
      Me.chkPerifericos_Imprimir_Conferencia_Produtos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
      Me.chkPerifericos_Imprimir_Conferencia_Produtos.Properties.Appearance.Options.UseForeColor = True
      Me.chkPerifericos_Imprimir_Conferencia_Produtos.Properties.Caption = "Imprimir Conferência de Produtos"
      Me.chkPerifericos_Imprimir_Conferencia_Produtos.Size = New System.Drawing.Size(224, 19)
      Me.chkPerifericos_Imprimir_Conferencia_Produtos.TabIndex = 0
      Me.chkPerifericos_Imprimir_Conferencia_Produtos.ToolTip = "Permite fechamento de conta em terminal de lançamento"
      '
      'TabPage_Config_TEF
      '
      Me.TabPage_Config_TEF.Appearance.Header.ForeColor = System.Drawing.Color.Navy
      Me.TabPage_Config_TEF.Appearance.Header.Options.UseForeColor = True
      Me.TabPage_Config_TEF.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TabPage_Config_TEF.Appearance.HeaderActive.Options.UseForeColor = True
      Me.TabPage_Config_TEF.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
      Me.TabPage_Config_TEF.Appearance.PageClient.ForeColor = System.Drawing.Color.Navy
      Me.TabPage_Config_TEF.Appearance.PageClient.Options.UseBackColor = True
      Me.TabPage_Config_TEF.Appearance.PageClient.Options.UseForeColor = True
      Me.TabPage_Config_TEF.Controls.Add(Me.StiGroupBox45)
      Me.TabPage_Config_TEF.Name = "TabPage_Config_TEF"
      Me.TabPage_Config_TEF.Padding = New System.Windows.Forms.Padding(10)
      Me.TabPage_Config_TEF.Size = New System.Drawing.Size(792, 511)
      Me.TabPage_Config_TEF.Text = "&TEF"
      '
      'StiGroupBox45
      '
      Me.StiGroupBox45.Controls.Add(Me.pnlTefComanda)
      Me.StiGroupBox45.Controls.Add(Me.pnlTef)
      Me.StiGroupBox45.Controls.Add(Me.pnlTefDll)
      Me.StiGroupBox45.Controls.Add(Me.Panel1)
      Me.StiGroupBox45.Dock = System.Windows.Forms.DockStyle.Fill
      Me.StiGroupBox45.Location = New System.Drawing.Point(10, 10)
      Me.StiGroupBox45.Name = "StiGroupBox45"
      Me.StiGroupBox45.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
      Me.StiGroupBox45.Size = New System.Drawing.Size(772, 491)
      Me.StiGroupBox45.TabIndex = 0
      '
      'pnlTefComanda
      '
      Me.pnlTefComanda.Controls.Add(Me.StiGroupBox46)
      Me.pnlTefComanda.Dock = System.Windows.Forms.DockStyle.Top
      Me.pnlTefComanda.Location = New System.Drawing.Point(6, 359)
      Me.pnlTefComanda.Name = "pnlTefComanda"
      Me.pnlTefComanda.Padding = New System.Windows.Forms.Padding(3, 3, 3, 10)
      Me.pnlTefComanda.Size = New System.Drawing.Size(760, 123)
      Me.pnlTefComanda.TabIndex = 325
      '
      'StiGroupBox46
      '
      Me.StiGroupBox46.Controls.Add(Me.chkRecebimentoComanda)
      Me.StiGroupBox46.Controls.Add(Me.lblIpServidor)
      Me.StiGroupBox46.Controls.Add(Me.txtCodigoEmpresaTEF)
      Me.StiGroupBox46.Controls.Add(Me.txtIPServidorTEF)
      Me.StiGroupBox46.Controls.Add(Me.lblCodigoEmpresaTEF)
      Me.StiGroupBox46.ForeColor = System.Drawing.Color.Navy
      Me.StiGroupBox46.Location = New System.Drawing.Point(3, 3)
      Me.StiGroupBox46.Name = "StiGroupBox46"
      Me.StiGroupBox46.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
      Me.StiGroupBox46.Size = New System.Drawing.Size(754, 107)
      Me.StiGroupBox46.TabIndex = 322
      Me.StiGroupBox46.TabStop = False
      Me.StiGroupBox46.Text = "TEF Comanda Eletrônica"
      '
      'chkRecebimentoComanda
      '
      Me.chkRecebimentoComanda.Location = New System.Drawing.Point(10, 19)
      Me.chkRecebimentoComanda.Name = "chkRecebimentoComanda"
      Me.chkRecebimentoComanda.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
      Me.chkRecebimentoComanda.Properties.Appearance.Options.UseForeColor = True
      Me.chkRecebimentoComanda.Properties.Caption = "Recebimento Comanda"
      Me.chkRecebimentoComanda.Size = New System.Drawing.Size(160, 19)
      Me.chkRecebimentoComanda.TabIndex = 322
      Me.chkRecebimentoComanda.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
      '
      'lblIpServidor
      '
      Me.lblIpServidor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblIpServidor.ForeColor = System.Drawing.Color.Navy
      Me.lblIpServidor.Location = New System.Drawing.Point(10, 41)
      Me.lblIpServidor.Name = "lblIpServidor"
      Me.lblIpServidor.Size = New System.Drawing.Size(122, 20)
      Me.lblIpServidor.TabIndex = 319
      Me.lblIpServidor.Text = "IP do Servidor:"
      Me.lblIpServidor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtCodigoEmpresaTEF
      '
      Me.txtCodigoEmpresaTEF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
      Me.txtCodigoEmpresaTEF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Enabled
      Me.txtCodigoEmpresaTEF.EnterTab = Controles.TextoNumerico.SimNao.Nao
      Me.txtCodigoEmpresaTEF.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
      Me.txtCodigoEmpresaTEF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtCodigoEmpresaTEF.ForeColor = System.Drawing.Color.Navy
      Me.txtCodigoEmpresaTEF.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumerosSemSeparador
      Me.txtCodigoEmpresaTEF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Manual
      Me.txtCodigoEmpresaTEF.Location = New System.Drawing.Point(138, 69)
      Me.txtCodigoEmpresaTEF.MaxLength = 8
      Me.txtCodigoEmpresaTEF.MostrarMensagem = True
      Me.txtCodigoEmpresaTEF.Name = "txtCodigoEmpresaTEF"
      Me.txtCodigoEmpresaTEF.Size = New System.Drawing.Size(183, 20)
      Me.txtCodigoEmpresaTEF.TabIndex = 1
      '
      'txtIPServidorTEF
      '
      Me.txtIPServidorTEF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
      Me.txtIPServidorTEF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Enabled
      Me.txtIPServidorTEF.EnterTab = Controles.TextoNumerico.SimNao.Nao
      Me.txtIPServidorTEF.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
      Me.txtIPServidorTEF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtIPServidorTEF.ForeColor = System.Drawing.Color.Navy
      Me.txtIPServidorTEF.Formatacao = Controles.TextoNumerico.TipoFormatacao.PermitirTudo
      Me.txtIPServidorTEF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Manual
      Me.txtIPServidorTEF.Location = New System.Drawing.Point(138, 43)
      Me.txtIPServidorTEF.MaxLength = 15
      Me.txtIPServidorTEF.MostrarMensagem = True
      Me.txtIPServidorTEF.Name = "txtIPServidorTEF"
      Me.txtIPServidorTEF.Size = New System.Drawing.Size(183, 20)
      Me.txtIPServidorTEF.TabIndex = 0
      '
      'lblCodigoEmpresaTEF
      '
      Me.lblCodigoEmpresaTEF.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblCodigoEmpresaTEF.ForeColor = System.Drawing.Color.Navy
      Me.lblCodigoEmpresaTEF.Location = New System.Drawing.Point(10, 69)
      Me.lblCodigoEmpresaTEF.Name = "lblCodigoEmpresaTEF"
      Me.lblCodigoEmpresaTEF.Size = New System.Drawing.Size(122, 20)
      Me.lblCodigoEmpresaTEF.TabIndex = 321
      Me.lblCodigoEmpresaTEF.Text = "Código Empresa TEF:"
      Me.lblCodigoEmpresaTEF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'pnlTef
      '
      Me.pnlTef.Controls.Add(Me.PnTEF)
      Me.pnlTef.Dock = System.Windows.Forms.DockStyle.Top
      Me.pnlTef.Location = New System.Drawing.Point(6, 233)
      Me.pnlTef.Name = "pnlTef"
      Me.pnlTef.Padding = New System.Windows.Forms.Padding(3, 3, 3, 10)
      Me.pnlTef.Size = New System.Drawing.Size(760, 126)
      Me.pnlTef.TabIndex = 324
      '
      'PnTEF
      '
      Me.PnTEF.Controls.Add(Me.chkPerifericos_TEF_Direcao)
      Me.PnTEF.Controls.Add(Me.txtPerifericos_Caminho_TEF_Discado)
      Me.PnTEF.Controls.Add(Me.lblCaminhoTEFDiscado)
      Me.PnTEF.Controls.Add(Me.txtPerifericos_Caminho_TEF_Hipercard)
      Me.PnTEF.Controls.Add(Me.lblCaminhoTEFDedicado)
      Me.PnTEF.Controls.Add(Me.txtPerifericos_Vias_TEF)
      Me.PnTEF.Controls.Add(Me.chkPerifericos_TEF_Varios_Cupons_Cartao)
      Me.PnTEF.Controls.Add(Me.lblNViasTEF)
      Me.PnTEF.Dock = System.Windows.Forms.DockStyle.Fill
      Me.PnTEF.ForeColor = System.Drawing.Color.Navy
      Me.PnTEF.Location = New System.Drawing.Point(3, 3)
      Me.PnTEF.Name = "PnTEF"
      Me.PnTEF.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
      Me.PnTEF.Size = New System.Drawing.Size(754, 113)
      Me.PnTEF.TabIndex = 5
      Me.PnTEF.TabStop = False
      Me.PnTEF.Text = "TEF"
      '
      'chkPerifericos_TEF_Direcao
      '
      Me.chkPerifericos_TEF_Direcao.Location = New System.Drawing.Point(223, 64)
      Me.chkPerifericos_TEF_Direcao.Name = "chkPerifericos_TEF_Direcao"
      Me.chkPerifericos_TEF_Direcao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
      Me.chkPerifericos_TEF_Direcao.Properties.Appearance.Options.UseForeColor = True
      Me.chkPerifericos_TEF_Direcao.Properties.Caption = "TEF Direção"
      Me.chkPerifericos_TEF_Direcao.Size = New System.Drawing.Size(97, 19)
      Me.chkPerifericos_TEF_Direcao.TabIndex = 3
      Me.chkPerifericos_TEF_Direcao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
      '
      'txtPerifericos_Caminho_TEF_Discado
      '
      Me.txtPerifericos_Caminho_TEF_Discado.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
      Me.txtPerifericos_Caminho_TEF_Discado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Enabled
      Me.txtPerifericos_Caminho_TEF_Discado.EnterTab = Controles.TextoNumerico.SimNao.Nao
      Me.txtPerifericos_Caminho_TEF_Discado.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
      Me.txtPerifericos_Caminho_TEF_Discado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtPerifericos_Caminho_TEF_Discado.ForeColor = System.Drawing.Color.Navy
      Me.txtPerifericos_Caminho_TEF_Discado.Formatacao = Controles.TextoNumerico.TipoFormatacao.PermitirTudo
      Me.txtPerifericos_Caminho_TEF_Discado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Manual
      Me.txtPerifericos_Caminho_TEF_Discado.Location = New System.Drawing.Point(136, 12)
      Me.txtPerifericos_Caminho_TEF_Discado.MaxLength = 100
      Me.txtPerifericos_Caminho_TEF_Discado.MostrarMensagem = True
      Me.txtPerifericos_Caminho_TEF_Discado.Name = "txtPerifericos_Caminho_TEF_Discado"
      Me.txtPerifericos_Caminho_TEF_Discado.Size = New System.Drawing.Size(184, 20)
      Me.txtPerifericos_Caminho_TEF_Discado.TabIndex = 0
      Me.txtPerifericos_Caminho_TEF_Discado.Text = "C:\TEF_DIAL\"
      '
      'lblCaminhoTEFDiscado
      '
      Me.lblCaminhoTEFDiscado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblCaminhoTEFDiscado.ForeColor = System.Drawing.Color.Navy
      Me.lblCaminhoTEFDiscado.Location = New System.Drawing.Point(9, 12)
      Me.lblCaminhoTEFDiscado.Name = "lblCaminhoTEFDiscado"
      Me.lblCaminhoTEFDiscado.Size = New System.Drawing.Size(123, 20)
      Me.lblCaminhoTEFDiscado.TabIndex = 312
      Me.lblCaminhoTEFDiscado.Text = "Caminho TEF Padrao:"
      Me.lblCaminhoTEFDiscado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtPerifericos_Caminho_TEF_Hipercard
      '
      Me.txtPerifericos_Caminho_TEF_Hipercard.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
      Me.txtPerifericos_Caminho_TEF_Hipercard.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Enabled
      Me.txtPerifericos_Caminho_TEF_Hipercard.EnterTab = Controles.TextoNumerico.SimNao.Nao
      Me.txtPerifericos_Caminho_TEF_Hipercard.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
      Me.txtPerifericos_Caminho_TEF_Hipercard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtPerifericos_Caminho_TEF_Hipercard.ForeColor = System.Drawing.Color.Navy
      Me.txtPerifericos_Caminho_TEF_Hipercard.Formatacao = Controles.TextoNumerico.TipoFormatacao.PermitirTudo
      Me.txtPerifericos_Caminho_TEF_Hipercard.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Manual
      Me.txtPerifericos_Caminho_TEF_Hipercard.Location = New System.Drawing.Point(136, 38)
      Me.txtPerifericos_Caminho_TEF_Hipercard.MaxLength = 100
      Me.txtPerifericos_Caminho_TEF_Hipercard.MostrarMensagem = True
      Me.txtPerifericos_Caminho_TEF_Hipercard.Name = "txtPerifericos_Caminho_TEF_Hipercard"
      Me.txtPerifericos_Caminho_TEF_Hipercard.Size = New System.Drawing.Size(184, 20)
      Me.txtPerifericos_Caminho_TEF_Hipercard.TabIndex = 1
      Me.txtPerifericos_Caminho_TEF_Hipercard.Text = "C:\HIPERTEF\"
      '
      'lblCaminhoTEFDedicado
      '
      Me.lblCaminhoTEFDedicado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblCaminhoTEFDedicado.ForeColor = System.Drawing.Color.Navy
      Me.lblCaminhoTEFDedicado.Location = New System.Drawing.Point(9, 38)
      Me.lblCaminhoTEFDedicado.Name = "lblCaminhoTEFDedicado"
      Me.lblCaminhoTEFDedicado.Size = New System.Drawing.Size(129, 20)
      Me.lblCaminhoTEFDedicado.TabIndex = 314
      Me.lblCaminhoTEFDedicado.Text = "Caminho TEF Hipercard:"
      Me.lblCaminhoTEFDedicado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtPerifericos_Vias_TEF
      '
      Me.txtPerifericos_Vias_TEF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
      Me.txtPerifericos_Vias_TEF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Enabled
      Me.txtPerifericos_Vias_TEF.EnterTab = Controles.TextoNumerico.SimNao.Nao
      Me.txtPerifericos_Vias_TEF.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
      Me.txtPerifericos_Vias_TEF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtPerifericos_Vias_TEF.ForeColor = System.Drawing.Color.Navy
      Me.txtPerifericos_Vias_TEF.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumerosSemSeparador
      Me.txtPerifericos_Vias_TEF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Manual
      Me.txtPerifericos_Vias_TEF.Location = New System.Drawing.Point(137, 63)
      Me.txtPerifericos_Vias_TEF.MaxLength = 1
      Me.txtPerifericos_Vias_TEF.MostrarMensagem = True
      Me.txtPerifericos_Vias_TEF.Name = "txtPerifericos_Vias_TEF"
      Me.txtPerifericos_Vias_TEF.Size = New System.Drawing.Size(64, 20)
      Me.txtPerifericos_Vias_TEF.TabIndex = 2
      Me.txtPerifericos_Vias_TEF.Text = "2"
      '
      'chkPerifericos_TEF_Varios_Cupons_Cartao
      '
      Me.chkPerifericos_TEF_Varios_Cupons_Cartao.Location = New System.Drawing.Point(9, 85)
      Me.chkPerifericos_TEF_Varios_Cupons_Cartao.Name = "chkPerifericos_TEF_Varios_Cupons_Cartao"
      Me.chkPerifericos_TEF_Varios_Cupons_Cartao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
      Me.chkPerifericos_TEF_Varios_Cupons_Cartao.Properties.Appearance.Options.UseForeColor = True
      Me.chkPerifericos_TEF_Varios_Cupons_Cartao.Properties.Caption = "Dividir Vários Cupons para Cartão de Crédito"
      Me.chkPerifericos_TEF_Varios_Cupons_Cartao.Size = New System.Drawing.Size(288, 19)
      Me.chkPerifericos_TEF_Varios_Cupons_Cartao.TabIndex = 4
      Me.chkPerifericos_TEF_Varios_Cupons_Cartao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
      '
      'lblNViasTEF
      '
      Me.lblNViasTEF.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblNViasTEF.ForeColor = System.Drawing.Color.Navy
      Me.lblNViasTEF.Location = New System.Drawing.Point(9, 63)
      Me.lblNViasTEF.Name = "lblNViasTEF"
      Me.lblNViasTEF.Size = New System.Drawing.Size(130, 20)
      Me.lblNViasTEF.TabIndex = 316
      Me.lblNViasTEF.Text = "Nº de Vias do TEF:"
      Me.lblNViasTEF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'pnlTefDll
      '
      Me.pnlTefDll.Controls.Add(Me.StiGroupBox47)
      Me.pnlTefDll.Dock = System.Windows.Forms.DockStyle.Top
      Me.pnlTefDll.Location = New System.Drawing.Point(6, 59)
      Me.pnlTefDll.Name = "pnlTefDll"
      Me.pnlTefDll.Padding = New System.Windows.Forms.Padding(3, 3, 3, 10)
      Me.pnlTefDll.Size = New System.Drawing.Size(760, 174)
      Me.pnlTefDll.TabIndex = 326
      '
      'StiGroupBox47
      '
      Me.StiGroupBox47.Controls.Add(Me.chkTEF_HabilitarCieloPremia)
      Me.StiGroupBox47.Controls.Add(Me.chkTEF_PermitirCréditoParcelado)
      Me.StiGroupBox47.Controls.Add(Me.cboProtocoloTef)
      Me.StiGroupBox47.Controls.Add(Me.Label125)
      Me.StiGroupBox47.Controls.Add(Me.txtEstabelecimentoTef)
      Me.StiGroupBox47.Controls.Add(Me.Label124)
      Me.StiGroupBox47.Controls.Add(Me.cbPortaPinPad)
      Me.StiGroupBox47.Controls.Add(Me.Label123)
      Me.StiGroupBox47.Controls.Add(Me.txtMensagemPinPad)
      Me.StiGroupBox47.Controls.Add(Me.Label122)
      Me.StiGroupBox47.Controls.Add(Me.txtPortaTef)
      Me.StiGroupBox47.Controls.Add(Me.lblPortaTef)
      Me.StiGroupBox47.Controls.Add(Me.txtNumeroViasTef)
      Me.StiGroupBox47.Controls.Add(Me.Label121)
      Me.StiGroupBox47.Controls.Add(Me.txtNumeroTerminalTef)
      Me.StiGroupBox47.Controls.Add(Me.Label120)
      Me.StiGroupBox47.Controls.Add(Me.txtCodigoLojaTef)
      Me.StiGroupBox47.Controls.Add(Me.Label119)
      Me.StiGroupBox47.Controls.Add(Me.txtServidorTef)
      Me.StiGroupBox47.Controls.Add(Me.Label118)
      Me.StiGroupBox47.Dock = System.Windows.Forms.DockStyle.Fill
      Me.StiGroupBox47.ForeColor = System.Drawing.Color.Navy
      Me.StiGroupBox47.Location = New System.Drawing.Point(3, 3)
      Me.StiGroupBox47.Name = "StiGroupBox47"
      Me.StiGroupBox47.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
      Me.StiGroupBox47.Size = New System.Drawing.Size(754, 161)
      Me.StiGroupBox47.TabIndex = 322
      Me.StiGroupBox47.TabStop = False
      Me.StiGroupBox47.Text = "TEF PDV"
      '
      'chkTEF_HabilitarCieloPremia
      '
      Me.chkTEF_HabilitarCieloPremia.Location = New System.Drawing.Point(533, 128)
      Me.chkTEF_HabilitarCieloPremia.Name = "chkTEF_HabilitarCieloPremia"
      Me.chkTEF_HabilitarCieloPremia.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
      Me.chkTEF_HabilitarCieloPremia.Properties.Appearance.Options.UseForeColor = True
      Me.chkTEF_HabilitarCieloPremia.Properties.Caption = "Habilitar Cielo Premia"
      Me.chkTEF_HabilitarCieloPremia.Size = New System.Drawing.Size(132, 19)
      Me.chkTEF_HabilitarCieloPremia.TabIndex = 341
      Me.chkTEF_HabilitarCieloPremia.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
      '
      'chkTEF_PermitirCréditoParcelado
      '
      Me.chkTEF_PermitirCréditoParcelado.Location = New System.Drawing.Point(355, 129)
      Me.chkTEF_PermitirCréditoParcelado.Name = "chkTEF_PermitirCréditoParcelado"
      Me.chkTEF_PermitirCréditoParcelado.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
      Me.chkTEF_PermitirCréditoParcelado.Properties.Appearance.Options.UseForeColor = True
      Me.chkTEF_PermitirCréditoParcelado.Properties.Caption = "Permitir Crédito Parcelado"
      Me.chkTEF_PermitirCréditoParcelado.Size = New System.Drawing.Size(153, 19)
      Me.chkTEF_PermitirCréditoParcelado.TabIndex = 340
      Me.chkTEF_PermitirCréditoParcelado.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
      Me.chkTEF_PermitirCréditoParcelado.Visible = False
      '
      'cboProtocoloTef
      '
      Me.cboProtocoloTef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cboProtocoloTef.ForeColor = System.Drawing.Color.Navy
      Me.cboProtocoloTef.Items.AddRange(New Object() {"", "TCP", "UDP"})
      Me.cboProtocoloTef.Location = New System.Drawing.Point(136, 128)
      Me.cboProtocoloTef.MaxLength = 2
      Me.cboProtocoloTef.Name = "cboProtocoloTef"
      Me.cboProtocoloTef.Size = New System.Drawing.Size(96, 22)
      Me.cboProtocoloTef.TabIndex = 4
      '
      'Label125
      '
      Me.Label125.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label125.ForeColor = System.Drawing.Color.Navy
      Me.Label125.Location = New System.Drawing.Point(8, 128)
      Me.Label125.Name = "Label125"
      Me.Label125.Size = New System.Drawing.Size(122, 20)
      Me.Label125.TabIndex = 339
      Me.Label125.Text = "Protocolo:"
      Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtEstabelecimentoTef
      '
      Me.txtEstabelecimentoTef.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
      Me.txtEstabelecimentoTef.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Enabled
      Me.txtEstabelecimentoTef.EnterTab = Controles.TextoNumerico.SimNao.Nao
      Me.txtEstabelecimentoTef.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
      Me.txtEstabelecimentoTef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtEstabelecimentoTef.ForeColor = System.Drawing.Color.Navy
      Me.txtEstabelecimentoTef.Formatacao = Controles.TextoNumerico.TipoFormatacao.PermitirTudo
      Me.txtEstabelecimentoTef.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Manual
      Me.txtEstabelecimentoTef.Location = New System.Drawing.Point(482, 18)
      Me.txtEstabelecimentoTef.MaxLength = 30
      Me.txtEstabelecimentoTef.MostrarMensagem = True
      Me.txtEstabelecimentoTef.Name = "txtEstabelecimentoTef"
      Me.txtEstabelecimentoTef.Size = New System.Drawing.Size(183, 20)
      Me.txtEstabelecimentoTef.TabIndex = 5
      '
      'Label124
      '
      Me.Label124.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label124.ForeColor = System.Drawing.Color.Navy
      Me.Label124.Location = New System.Drawing.Point(354, 18)
      Me.Label124.Name = "Label124"
      Me.Label124.Size = New System.Drawing.Size(122, 20)
      Me.Label124.TabIndex = 338
      Me.Label124.Text = "Estabelecimento TEF:"
      Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'cbPortaPinPad
      '
      Me.cbPortaPinPad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cbPortaPinPad.ForeColor = System.Drawing.Color.Navy
      Me.cbPortaPinPad.Location = New System.Drawing.Point(136, 99)
      Me.cbPortaPinPad.MaxLength = 2
      Me.cbPortaPinPad.Name = "cbPortaPinPad"
      Me.cbPortaPinPad.Size = New System.Drawing.Size(96, 22)
      Me.cbPortaPinPad.TabIndex = 3
      '
      'Label123
      '
      Me.Label123.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label123.ForeColor = System.Drawing.Color.Navy
      Me.Label123.Location = New System.Drawing.Point(354, 99)
      Me.Label123.Name = "Label123"
      Me.Label123.Size = New System.Drawing.Size(122, 20)
      Me.Label123.TabIndex = 335
      Me.Label123.Text = "Mensagem PinPad:"
      Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtMensagemPinPad
      '
      Me.txtMensagemPinPad.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
      Me.txtMensagemPinPad.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Enabled
      Me.txtMensagemPinPad.EnterTab = Controles.TextoNumerico.SimNao.Nao
      Me.txtMensagemPinPad.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
      Me.txtMensagemPinPad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtMensagemPinPad.ForeColor = System.Drawing.Color.Navy
      Me.txtMensagemPinPad.Formatacao = Controles.TextoNumerico.TipoFormatacao.PermitirTudo
      Me.txtMensagemPinPad.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Manual
      Me.txtMensagemPinPad.Location = New System.Drawing.Point(482, 99)
      Me.txtMensagemPinPad.MaxLength = 30
      Me.txtMensagemPinPad.MostrarMensagem = True
      Me.txtMensagemPinPad.Name = "txtMensagemPinPad"
      Me.txtMensagemPinPad.Size = New System.Drawing.Size(183, 20)
      Me.txtMensagemPinPad.TabIndex = 8
      '
      'Label122
      '
      Me.Label122.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label122.ForeColor = System.Drawing.Color.Navy
      Me.Label122.Location = New System.Drawing.Point(8, 99)
      Me.Label122.Name = "Label122"
      Me.Label122.Size = New System.Drawing.Size(122, 20)
      Me.Label122.TabIndex = 332
      Me.Label122.Text = "Porta PinPad:"
      Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtPortaTef
      '
      Me.txtPortaTef.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
      Me.txtPortaTef.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Enabled
      Me.txtPortaTef.EnterTab = Controles.TextoNumerico.SimNao.Nao
      Me.txtPortaTef.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
      Me.txtPortaTef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtPortaTef.ForeColor = System.Drawing.Color.Navy
      Me.txtPortaTef.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumerosSemSeparador
      Me.txtPortaTef.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Manual
      Me.txtPortaTef.Location = New System.Drawing.Point(137, 45)
      Me.txtPortaTef.MaxLength = 10
      Me.txtPortaTef.MostrarMensagem = True
      Me.txtPortaTef.Name = "txtPortaTef"
      Me.txtPortaTef.Size = New System.Drawing.Size(183, 20)
      Me.txtPortaTef.TabIndex = 1
      '
      'lblPortaTef
      '
      Me.lblPortaTef.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblPortaTef.ForeColor = System.Drawing.Color.Navy
      Me.lblPortaTef.Location = New System.Drawing.Point(8, 45)
      Me.lblPortaTef.Name = "lblPortaTef"
      Me.lblPortaTef.Size = New System.Drawing.Size(122, 20)
      Me.lblPortaTef.TabIndex = 329
      Me.lblPortaTef.Text = "Porta TEF:"
      Me.lblPortaTef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtNumeroViasTef
      '
      Me.txtNumeroViasTef.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
      Me.txtNumeroViasTef.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Enabled
      Me.txtNumeroViasTef.EnterTab = Controles.TextoNumerico.SimNao.Nao
      Me.txtNumeroViasTef.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
      Me.txtNumeroViasTef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtNumeroViasTef.ForeColor = System.Drawing.Color.Navy
      Me.txtNumeroViasTef.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumerosSemSeparador
      Me.txtNumeroViasTef.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Manual
      Me.txtNumeroViasTef.Location = New System.Drawing.Point(137, 72)
      Me.txtNumeroViasTef.MaxLength = 2
      Me.txtNumeroViasTef.MostrarMensagem = True
      Me.txtNumeroViasTef.Name = "txtNumeroViasTef"
      Me.txtNumeroViasTef.Size = New System.Drawing.Size(183, 20)
      Me.txtNumeroViasTef.TabIndex = 2
      '
      'Label121
      '
      Me.Label121.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label121.ForeColor = System.Drawing.Color.Navy
      Me.Label121.Location = New System.Drawing.Point(8, 72)
      Me.Label121.Name = "Label121"
      Me.Label121.Size = New System.Drawing.Size(122, 20)
      Me.Label121.TabIndex = 327
      Me.Label121.Text = "Número Vias TEF:"
      Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtNumeroTerminalTef
      '
      Me.txtNumeroTerminalTef.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
      Me.txtNumeroTerminalTef.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Enabled
      Me.txtNumeroTerminalTef.EnterTab = Controles.TextoNumerico.SimNao.Nao
      Me.txtNumeroTerminalTef.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
      Me.txtNumeroTerminalTef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtNumeroTerminalTef.ForeColor = System.Drawing.Color.Navy
      Me.txtNumeroTerminalTef.Formatacao = Controles.TextoNumerico.TipoFormatacao.PermitirTudo
      Me.txtNumeroTerminalTef.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Manual
      Me.txtNumeroTerminalTef.Location = New System.Drawing.Point(482, 72)
      Me.txtNumeroTerminalTef.MaxLength = 15
      Me.txtNumeroTerminalTef.MostrarMensagem = True
      Me.txtNumeroTerminalTef.Name = "txtNumeroTerminalTef"
      Me.txtNumeroTerminalTef.Size = New System.Drawing.Size(183, 20)
      Me.txtNumeroTerminalTef.TabIndex = 7
      '
      'Label120
      '
      Me.Label120.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label120.ForeColor = System.Drawing.Color.Navy
      Me.Label120.Location = New System.Drawing.Point(354, 72)
      Me.Label120.Name = "Label120"
      Me.Label120.Size = New System.Drawing.Size(122, 20)
      Me.Label120.TabIndex = 325
      Me.Label120.Text = "Numero Terminal TEF:"
      Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtCodigoLojaTef
      '
      Me.txtCodigoLojaTef.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
      Me.txtCodigoLojaTef.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Enabled
      Me.txtCodigoLojaTef.EnterTab = Controles.TextoNumerico.SimNao.Nao
      Me.txtCodigoLojaTef.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
      Me.txtCodigoLojaTef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtCodigoLojaTef.ForeColor = System.Drawing.Color.Navy
      Me.txtCodigoLojaTef.Formatacao = Controles.TextoNumerico.TipoFormatacao.PermitirTudo
      Me.txtCodigoLojaTef.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Manual
      Me.txtCodigoLojaTef.Location = New System.Drawing.Point(482, 46)
      Me.txtCodigoLojaTef.MaxLength = 30
      Me.txtCodigoLojaTef.MostrarMensagem = True
      Me.txtCodigoLojaTef.Name = "txtCodigoLojaTef"
      Me.txtCodigoLojaTef.Size = New System.Drawing.Size(183, 20)
      Me.txtCodigoLojaTef.TabIndex = 6
      '
      'Label119
      '
      Me.Label119.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label119.ForeColor = System.Drawing.Color.Navy
      Me.Label119.Location = New System.Drawing.Point(354, 45)
      Me.Label119.Name = "Label119"
      Me.Label119.Size = New System.Drawing.Size(103, 20)
      Me.Label119.TabIndex = 323
      Me.Label119.Text = "Código Loja TEF:"
      Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtServidorTef
      '
      Me.txtServidorTef.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
      Me.txtServidorTef.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Enabled
      Me.txtServidorTef.EnterTab = Controles.TextoNumerico.SimNao.Nao
      Me.txtServidorTef.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
      Me.txtServidorTef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtServidorTef.ForeColor = System.Drawing.Color.Navy
      Me.txtServidorTef.Formatacao = Controles.TextoNumerico.TipoFormatacao.PermitirTudo
      Me.txtServidorTef.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Manual
      Me.txtServidorTef.Location = New System.Drawing.Point(137, 18)
      Me.txtServidorTef.MaxLength = 15
      Me.txtServidorTef.MostrarMensagem = True
      Me.txtServidorTef.Name = "txtServidorTef"
      Me.txtServidorTef.Size = New System.Drawing.Size(183, 20)
      Me.txtServidorTef.TabIndex = 0
      '
      'Label118
      '
      Me.Label118.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label118.ForeColor = System.Drawing.Color.Navy
      Me.Label118.Location = New System.Drawing.Point(9, 18)
      Me.Label118.Name = "Label118"
      Me.Label118.Size = New System.Drawing.Size(122, 20)
      Me.Label118.TabIndex = 321
      Me.Label118.Text = "Servidor TEF:"
      Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'Panel1
      '
      Me.Panel1.Controls.Add(Me.btnIncluirTefDll)
      Me.Panel1.Controls.Add(Me.cboTipoTef)
      Me.Panel1.Controls.Add(Me.Label73)
      Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
      Me.Panel1.Location = New System.Drawing.Point(6, 16)
      Me.Panel1.Name = "Panel1"
      Me.Panel1.Size = New System.Drawing.Size(760, 43)
      Me.Panel1.TabIndex = 323
      '
      'btnIncluirTefDll
      '
      Me.btnIncluirTefDll.Location = New System.Drawing.Point(485, 7)
      Me.btnIncluirTefDll.Name = "btnIncluirTefDll"
      Me.btnIncluirTefDll.Size = New System.Drawing.Size(183, 23)
      Me.btnIncluirTefDll.TabIndex = 1
      Me.btnIncluirTefDll.Text = "Incluir TEF por DLL"
      Me.btnIncluirTefDll.UseVisualStyleBackColor = True
      Me.btnIncluirTefDll.Visible = False
      '
      'cboTipoTef
      '
      Me.cboTipoTef.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cboTipoTef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cboTipoTef.Font = New System.Drawing.Font("Arial", 9.75!)
      Me.cboTipoTef.ForeColor = System.Drawing.Color.Navy
      Me.cboTipoTef.Location = New System.Drawing.Point(140, 7)
      Me.cboTipoTef.Name = "cboTipoTef"
      Me.cboTipoTef.Size = New System.Drawing.Size(183, 23)
      Me.cboTipoTef.TabIndex = 0
      '
      'Label73
      '
      Me.Label73.AutoSize = True
      Me.Label73.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label73.ForeColor = System.Drawing.Color.Navy
      Me.Label73.Location = New System.Drawing.Point(12, 12)
      Me.Label73.Name = "Label73"
      Me.Label73.Size = New System.Drawing.Size(81, 13)
      Me.Label73.TabIndex = 313
      Me.Label73.Text = "Selecionar TEF:"
      Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'TabPage_Config_Balcao
      '
      Me.TabPage_Config_Balcao.Appearance.Header.ForeColor = System.Drawing.Color.Navy
      Me.TabPage_Config_Balcao.Appearance.Header.Options.UseForeColor = True
      Me.TabPage_Config_Balcao.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TabPage_Config_Balcao.Appearance.HeaderActive.Options.UseForeColor = True
      Me.TabPage_Config_Balcao.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
      Me.TabPage_Config_Balcao.Appearance.PageClient.Options.UseBackColor = True
      Me.TabPage_Config_Balcao.Controls.Add(Me.StiGroupBox1)
      Me.TabPage_Config_Balcao.Name = "TabPage_Config_Balcao"
      Me.TabPage_Config_Balcao.Padding = New System.Windows.Forms.Padding(10)
      Me.TabPage_Config_Balcao.Size = New System.Drawing.Size(792, 511)
      Me.TabPage_Config_Balcao.Text = "&Balcao"
      '
      'StiGroupBox1
      '
      Me.StiGroupBox1.Controls.Add(Me.chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento)
      Me.StiGroupBox1.Controls.Add(Me.chkBalcao_PedirAtendenteAgente)
      Me.StiGroupBox1.Controls.Add(Me.chkBalcaoMotivoCancelamentoTouchScreen)
      Me.StiGroupBox1.Controls.Add(Me.StiGroupBox29)
      Me.StiGroupBox1.Controls.Add(Me.chkBalcao_Perguntar_Nomes_Recebimento)
      Me.StiGroupBox1.Controls.Add(Me.chkBalcao_Digitacao_Codigo_Touch_Screen)
      Me.StiGroupBox1.Controls.Add(Me.chkBalcao_Bloquear_Pedido_Pendente)
      Me.StiGroupBox1.Controls.Add(Me.StiGroupBox23)
      Me.StiGroupBox1.Controls.Add(Me.chkBalcao_Imprimir_Conferencia_ao_Suspender)
      Me.StiGroupBox1.Controls.Add(Me.chkBalcao_Imprimir_Todos_Produtos_Relancamento)
      Me.StiGroupBox1.Controls.Add(Me.chkBalcao_Nao_Usar_Observacoes)
      Me.StiGroupBox1.Controls.Add(Me.chkBalcao_Gravar_Historico_Cancelamentos_Menos)
      Me.StiGroupBox1.Controls.Add(Me.chkBalcao_Pedir_Senha_Cancelamentos_Menos)
      Me.StiGroupBox1.Controls.Add(Me.chkBalcao_Pedir_Senha_Cancelamentos_F8)
      Me.StiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.StiGroupBox1.Location = New System.Drawing.Point(10, 10)
      Me.StiGroupBox1.Name = "StiGroupBox1"
      Me.StiGroupBox1.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
      Me.StiGroupBox1.Size = New System.Drawing.Size(772, 491)
      Me.StiGroupBox1.TabIndex = 0
      Me.StiGroupBox1.TabStop = False
      '
      'chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento
      '
      Me.chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.Location = New System.Drawing.Point(16, 283)
      Me.chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.Name = "chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento"
      Me.chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
      Me.chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.Properties.Appearance.Options.UseForeColor = True
    End Sub

#End Region

  End Class
