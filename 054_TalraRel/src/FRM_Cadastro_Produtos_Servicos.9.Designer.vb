Partial Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'chkPromoPercentual
        '
        Me.chkPromoPercentual.Location = New System.Drawing.Point(176, 294)
        Me.chkPromoPercentual.Name = "chkPromoPercentual"
        Me.chkPromoPercentual.Size = New System.Drawing.Size(48, 20)
        Me.chkPromoPercentual.TabIndex = 14
        Me.chkPromoPercentual.Text = " [%]"
        Me.chkPromoPercentual.UseVisualStyleBackColor = False
        '
        'txtPromoPreco
        '
        Me.txtPromoPreco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPromoPreco.BackColor = System.Drawing.Color.White
        Me.txtPromoPreco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtPromoPreco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPromoPreco.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtPromoPreco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPromoPreco.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoPreco.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtPromoPreco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtPromoPreco.Location = New System.Drawing.Point(96, 294)
        Me.txtPromoPreco.MaxLength = 10
        Me.txtPromoPreco.MostrarMensagem = True
        Me.txtPromoPreco.Name = "txtPromoPreco"
        Me.txtPromoPreco.Size = New System.Drawing.Size(72, 20)
        Me.txtPromoPreco.TabIndex = 13
        Me.txtPromoPreco.Text = "2.000,00"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(8, 294)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 20)
        Me.Label29.TabIndex = 55
        Me.Label29.Text = "Preço/Desconto"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkVenderEmPromocao
        '
        Me.chkVenderEmPromocao.BackColor = System.Drawing.Color.Transparent
        Me.chkVenderEmPromocao.ForeColor = System.Drawing.Color.Navy
        Me.chkVenderEmPromocao.Image = Nothing
        Me.chkVenderEmPromocao.Location = New System.Drawing.Point(8, 48)
        Me.chkVenderEmPromocao.Name = "chkVenderEmPromocao"
        Me.chkVenderEmPromocao.Size = New System.Drawing.Size(192, 24)
        Me.chkVenderEmPromocao.TabIndex = 1
        Me.chkVenderEmPromocao.Text = "Vender Apenas em Promoção"
        Me.chkVenderEmPromocao.UseVisualStyleBackColor = False
        '
        'OutlookPanelEntrega
        '
        Me.OutlookPanelEntrega.Collapsed = False
        Me.OutlookPanelEntrega.Controls.Add(Me.txtTempoEntregaAdicional)
        Me.OutlookPanelEntrega.Controls.Add(Me.Label8)
        Me.OutlookPanelEntrega.Controls.Add(Me.txtnDiasProdutoMarketing)
        Me.OutlookPanelEntrega.Controls.Add(Me.chkProdutoMarkentig)
        Me.OutlookPanelEntrega.Controls.Add(Me.Label7)
        Me.OutlookPanelEntrega.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelEntrega.Location = New System.Drawing.Point(0, 1752)
        Me.OutlookPanelEntrega.Name = "OutlookPanelEntrega"
        Me.OutlookPanelEntrega.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelEntrega.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelEntrega.TabIndex = 12
        Me.OutlookPanelEntrega.Text = "Entregas"
        '
        'txtTempoEntregaAdicional
        '
        Me.txtTempoEntregaAdicional.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTempoEntregaAdicional.BackColor = System.Drawing.Color.White
        Me.txtTempoEntregaAdicional.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtTempoEntregaAdicional.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTempoEntregaAdicional.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtTempoEntregaAdicional.ForeColor = System.Drawing.Color.Navy
        Me.txtTempoEntregaAdicional.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroInteiro
        Me.txtTempoEntregaAdicional.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtTempoEntregaAdicional.Location = New System.Drawing.Point(160, 84)
        Me.txtTempoEntregaAdicional.MaxLength = 4
        Me.txtTempoEntregaAdicional.MostrarMensagem = True
        Me.txtTempoEntregaAdicional.Name = "txtTempoEntregaAdicional"
        Me.txtTempoEntregaAdicional.Size = New System.Drawing.Size(80, 21)
        Me.txtTempoEntregaAdicional.TabIndex = 2
        Me.txtTempoEntregaAdicional.Text = "5"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 16)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Tempo Entrega Adicional"
        '
        'txtnDiasProdutoMarketing
        '
        Me.txtnDiasProdutoMarketing.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtnDiasProdutoMarketing.BackColor = System.Drawing.Color.White
        Me.txtnDiasProdutoMarketing.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtnDiasProdutoMarketing.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtnDiasProdutoMarketing.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtnDiasProdutoMarketing.ForeColor = System.Drawing.Color.Navy
        Me.txtnDiasProdutoMarketing.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroInteiro
        Me.txtnDiasProdutoMarketing.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtnDiasProdutoMarketing.Location = New System.Drawing.Point(160, 56)
        Me.txtnDiasProdutoMarketing.MaxLength = 4
        Me.txtnDiasProdutoMarketing.MostrarMensagem = True
        Me.txtnDiasProdutoMarketing.Name = "txtnDiasProdutoMarketing"
        Me.txtnDiasProdutoMarketing.Size = New System.Drawing.Size(80, 21)
        Me.txtnDiasProdutoMarketing.TabIndex = 1
        Me.txtnDiasProdutoMarketing.Text = "60"
        '
        'chkProdutoMarkentig
        '
        Me.chkProdutoMarkentig.BackColor = System.Drawing.Color.Transparent
        Me.chkProdutoMarkentig.Checked = True
        Me.chkProdutoMarkentig.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProdutoMarkentig.ForeColor = System.Drawing.Color.Navy
        Me.chkProdutoMarkentig.Image = Nothing
        Me.chkProdutoMarkentig.Location = New System.Drawing.Point(8, 27)
        Me.chkProdutoMarkentig.Name = "chkProdutoMarkentig"
        Me.chkProdutoMarkentig.Size = New System.Drawing.Size(112, 24)
        Me.chkProdutoMarkentig.TabIndex = 0
        Me.chkProdutoMarkentig.Text = "Produto Marketing"
        Me.chkProdutoMarkentig.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 16)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "nº Dias Marketing"
        '
        'OutlookPanelIntegracao
        '
        Me.OutlookPanelIntegracao.Collapsed = False
        Me.OutlookPanelIntegracao.Controls.Add(Me.txtCodigoExportacao)
        Me.OutlookPanelIntegracao.Controls.Add(Me.Label43)
        Me.OutlookPanelIntegracao.Controls.Add(Me.txtLinhaWisr)
        Me.OutlookPanelIntegracao.Controls.Add(Me.lblLinhaWisr)
        Me.OutlookPanelIntegracao.Controls.Add(Me.chkChoppControl)
        Me.OutlookPanelIntegracao.Controls.Add(Me.chkDigitot)
        Me.OutlookPanelIntegracao.Controls.Add(Me.txtDigitotMedidor)
        Me.OutlookPanelIntegracao.Controls.Add(Me.Label10)
        Me.OutlookPanelIntegracao.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelIntegracao.Location = New System.Drawing.Point(0, 1730)
        Me.OutlookPanelIntegracao.Name = "OutlookPanelIntegracao"
        Me.OutlookPanelIntegracao.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelIntegracao.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelIntegracao.TabIndex = 11
        Me.OutlookPanelIntegracao.Text = "Integração"
        '
        'txtCodigoExportacao
        '
        Me.txtCodigoExportacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoExportacao.BackColor = System.Drawing.Color.White
        Me.txtCodigoExportacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtCodigoExportacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoExportacao.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtCodigoExportacao.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoExportacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Comum
        Me.txtCodigoExportacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtCodigoExportacao.Location = New System.Drawing.Point(104, 148)
        Me.txtCodigoExportacao.MaxLength = 30
        Me.txtCodigoExportacao.MostrarMensagem = True
        Me.txtCodigoExportacao.Name = "txtCodigoExportacao"
        Me.txtCodigoExportacao.Size = New System.Drawing.Size(142, 21)
        Me.txtCodigoExportacao.TabIndex = 32
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label43.Location = New System.Drawing.Point(5, 150)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(99, 19)
        Me.Label43.TabIndex = 33
        Me.Label43.Text = "Código Exportação"
        '
        'txtLinhaWisr
        '
        Me.txtLinhaWisr.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLinhaWisr.BackColor = System.Drawing.Color.White
        Me.txtLinhaWisr.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtLinhaWisr.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLinhaWisr.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtLinhaWisr.ForeColor = System.Drawing.Color.Navy
        Me.txtLinhaWisr.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroInteiro
        Me.txtLinhaWisr.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtLinhaWisr.Location = New System.Drawing.Point(104, 110)
        Me.txtLinhaWisr.MaxLength = 4
        Me.txtLinhaWisr.MostrarMensagem = True
        Me.txtLinhaWisr.Name = "txtLinhaWisr"
        Me.txtLinhaWisr.Size = New System.Drawing.Size(64, 21)
        Me.txtLinhaWisr.TabIndex = 3
        '
        'lblLinhaWisr
        '
        Me.lblLinhaWisr.BackColor = System.Drawing.Color.Transparent
        Me.lblLinhaWisr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinhaWisr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLinhaWisr.Location = New System.Drawing.Point(5, 112)
        Me.lblLinhaWisr.Name = "lblLinhaWisr"
        Me.lblLinhaWisr.Size = New System.Drawing.Size(96, 16)
        Me.lblLinhaWisr.TabIndex = 31
        Me.lblLinhaWisr.Text = "Linha Wisr"
        '
        'chkChoppControl
        '
        Me.chkChoppControl.BackColor = System.Drawing.Color.Transparent
        Me.chkChoppControl.ForeColor = System.Drawing.Color.Navy
        Me.chkChoppControl.Image = Nothing
        Me.chkChoppControl.Location = New System.Drawing.Point(8, 80)
        Me.chkChoppControl.Name = "chkChoppControl"
        Me.chkChoppControl.Size = New System.Drawing.Size(104, 24)
        Me.chkChoppControl.TabIndex = 2
        Me.chkChoppControl.Text = "Chopp Control"
        Me.chkChoppControl.UseVisualStyleBackColor = False
        '
        'chkDigitot
        '
        Me.chkDigitot.BackColor = System.Drawing.Color.Transparent
        Me.chkDigitot.ForeColor = System.Drawing.Color.Navy
        Me.chkDigitot.Image = Nothing
        Me.chkDigitot.Location = New System.Drawing.Point(8, 24)
        Me.chkDigitot.Name = "chkDigitot"
        Me.chkDigitot.Size = New System.Drawing.Size(56, 24)
        Me.chkDigitot.TabIndex = 0
        Me.chkDigitot.Text = "Digitot"
        Me.chkDigitot.UseVisualStyleBackColor = False
        '
        'txtDigitotMedidor
        '
        Me.txtDigitotMedidor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDigitotMedidor.BackColor = System.Drawing.Color.White
        Me.txtDigitotMedidor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtDigitotMedidor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDigitotMedidor.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtDigitotMedidor.ForeColor = System.Drawing.Color.Navy
        Me.txtDigitotMedidor.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtDigitotMedidor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtDigitotMedidor.Location = New System.Drawing.Point(104, 54)
        Me.txtDigitotMedidor.MaxLength = 10
        Me.txtDigitotMedidor.MostrarMensagem = True
        Me.txtDigitotMedidor.Name = "txtDigitotMedidor"
        Me.txtDigitotMedidor.Size = New System.Drawing.Size(64, 21)
        Me.txtDigitotMedidor.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(5, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Medidor de Fluxo"
        '
        'OutlookPanelSintegra
        '
        Me.OutlookPanelSintegra.Collapsed = False
        Me.OutlookPanelSintegra.Controls.Add(Me.txtCSOSN)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label41)
        Me.OutlookPanelSintegra.Controls.Add(Me.GroupBox7)
        Me.OutlookPanelSintegra.Controls.Add(Me.GroupBox8)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtCfopCompra)
        Me.OutlookPanelSintegra.Controls.Add(Me.lblCfopCompra)
        Me.OutlookPanelSintegra.Controls.Add(Me.cbTributoCompra)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label4)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtReducaoICMS)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label6)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtIPI)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label5)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtCST)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label2)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtPlano1)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label22)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtPlano2)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label24)
        Me.OutlookPanelSintegra.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelSintegra.Location = New System.Drawing.Point(0, 1708)
        Me.OutlookPanelSintegra.Name = "OutlookPanelSintegra"
        Me.OutlookPanelSintegra.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelSintegra.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelSintegra.TabIndex = 10
        Me.OutlookPanelSintegra.Text = "Compras"
        '
        'txtCSOSN
        '
        Me.txtCSOSN.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCSOSN.BackColor = System.Drawing.Color.White
        Me.txtCSOSN.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtCSOSN.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCSOSN.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtCSOSN.ForeColor = System.Drawing.Color.Navy
        Me.txtCSOSN.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroInteiro
        Me.txtCSOSN.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtCSOSN.Location = New System.Drawing.Point(184, 63)
        Me.txtCSOSN.MaxLength = 10
        Me.txtCSOSN.MostrarMensagem = True
        Me.txtCSOSN.Name = "txtCSOSN"
        Me.txtCSOSN.ReadOnly = True
        Me.txtCSOSN.Size = New System.Drawing.Size(56, 21)
        Me.txtCSOSN.TabIndex = 4
        Me.txtCSOSN.Text = "5102"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label41.Location = New System.Drawing.Point(135, 65)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(45, 16)
        Me.Label41.TabIndex = 48
        Me.Label41.Text = "CSOSN"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtAliquotaCOFINSValorEntrada)
        Me.GroupBox7.Controls.Add(Me.Label32)
        Me.GroupBox7.Controls.Add(Me.Label34)
        Me.GroupBox7.Controls.Add(Me.cbTipoCalculoCofinsEntrada)
        Me.GroupBox7.Controls.Add(Me.txtCSTCOFINSEntrada)
        Me.GroupBox7.Controls.Add(Me.Label35)
        Me.GroupBox7.Controls.Add(Me.txtAliquotaCOFINSPerEntrada)
        Me.GroupBox7.Controls.Add(Me.Label36)
        Me.GroupBox7.Location = New System.Drawing.Point(15, 352)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(225, 152)
        Me.GroupBox7.TabIndex = 46
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "COFINS"
        '
        'txtAliquotaCOFINSValorEntrada
        '
        Me.txtAliquotaCOFINSValorEntrada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaCOFINSValorEntrada.BackColor = System.Drawing.Color.White
        Me.txtAliquotaCOFINSValorEntrada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtAliquotaCOFINSValorEntrada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaCOFINSValorEntrada.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtAliquotaCOFINSValorEntrada.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaCOFINSValorEntrada.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaCOFINSValorEntrada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtAliquotaCOFINSValorEntrada.Location = New System.Drawing.Point(96, 120)
        Me.txtAliquotaCOFINSValorEntrada.MaxLength = 10
        Me.txtAliquotaCOFINSValorEntrada.MostrarMensagem = True
        Me.txtAliquotaCOFINSValorEntrada.Name = "txtAliquotaCOFINSValorEntrada"
        Me.txtAliquotaCOFINSValorEntrada.Size = New System.Drawing.Size(48, 21)
        Me.txtAliquotaCOFINSValorEntrada.TabIndex = 32
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label32.Location = New System.Drawing.Point(8, 120)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 16)
        Me.Label32.TabIndex = 33
        Me.Label32.Text = "Alíquota (R$)"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 56)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(88, 23)
        Me.Label34.TabIndex = 13
        Me.Label34.Text = "Tipo de Cálculo"
        '
        'cbTipoCalculoCofinsEntrada
        '
        Me.cbTipoCalculoCofinsEntrada.BackColor = System.Drawing.Color.White
        Me.cbTipoCalculoCofinsEntrada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCalculoCofinsEntrada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoCalculoCofinsEntrada.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoCalculoCofinsEntrada.Items.AddRange(New Object() {"", "PERCENTUAL", "VALOR"})
        Me.cbTipoCalculoCofinsEntrada.Location = New System.Drawing.Point(96, 56)
        Me.cbTipoCalculoCofinsEntrada.Name = "cbTipoCalculoCofinsEntrada"
        Me.cbTipoCalculoCofinsEntrada.Size = New System.Drawing.Size(104, 21)
        Me.cbTipoCalculoCofinsEntrada.TabIndex = 1
        '
        'txtCSTCOFINSEntrada
        '
        Me.txtCSTCOFINSEntrada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCSTCOFINSEntrada.BackColor = System.Drawing.Color.White
        Me.txtCSTCOFINSEntrada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtCSTCOFINSEntrada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCSTCOFINSEntrada.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtCSTCOFINSEntrada.ForeColor = System.Drawing.Color.Navy
        Me.txtCSTCOFINSEntrada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Comum
        Me.txtCSTCOFINSEntrada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtCSTCOFINSEntrada.Location = New System.Drawing.Point(96, 24)
        Me.txtCSTCOFINSEntrada.MaxLength = 50
        Me.txtCSTCOFINSEntrada.MostrarMensagem = True
        Me.txtCSTCOFINSEntrada.Name = "txtCSTCOFINSEntrada"
        Me.txtCSTCOFINSEntrada.ReadOnly = True
        Me.txtCSTCOFINSEntrada.Size = New System.Drawing.Size(72, 21)
        Me.txtCSTCOFINSEntrada.TabIndex = 0
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(8, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 23)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "CST COFINS"
        '
        'txtAliquotaCOFINSPerEntrada
        '
        Me.txtAliquotaCOFINSPerEntrada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaCOFINSPerEntrada.BackColor = System.Drawing.Color.White
        Me.txtAliquotaCOFINSPerEntrada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtAliquotaCOFINSPerEntrada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaCOFINSPerEntrada.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtAliquotaCOFINSPerEntrada.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaCOFINSPerEntrada.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaCOFINSPerEntrada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtAliquotaCOFINSPerEntrada.Location = New System.Drawing.Point(96, 88)
        Me.txtAliquotaCOFINSPerEntrada.MaxLength = 10
        Me.txtAliquotaCOFINSPerEntrada.MostrarMensagem = True
        Me.txtAliquotaCOFINSPerEntrada.Name = "txtAliquotaCOFINSPerEntrada"
        Me.txtAliquotaCOFINSPerEntrada.Size = New System.Drawing.Size(48, 21)
        Me.txtAliquotaCOFINSPerEntrada.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label36.Location = New System.Drawing.Point(8, 88)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(72, 16)
        Me.Label36.TabIndex = 33
        Me.Label36.Text = "Alíquota (%)"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtAliquotaPISValorEntrada)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Controls.Add(Me.Label38)
        Me.GroupBox8.Controls.Add(Me.cbTipoCalculoPisEntrada)
        Me.GroupBox8.Controls.Add(Me.txtCSTPISEntrada)
        Me.GroupBox8.Controls.Add(Me.Label39)
        Me.GroupBox8.Controls.Add(Me.txtAliquotaPISPerEntrada)
        Me.GroupBox8.Controls.Add(Me.Label40)
        Me.GroupBox8.Location = New System.Drawing.Point(15, 192)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(225, 152)
        Me.GroupBox8.TabIndex = 45
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "PIS"
        '
        'txtAliquotaPISValorEntrada
        '
        Me.txtAliquotaPISValorEntrada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaPISValorEntrada.BackColor = System.Drawing.Color.White
        Me.txtAliquotaPISValorEntrada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtAliquotaPISValorEntrada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaPISValorEntrada.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtAliquotaPISValorEntrada.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaPISValorEntrada.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaPISValorEntrada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtAliquotaPISValorEntrada.Location = New System.Drawing.Point(96, 120)
        Me.txtAliquotaPISValorEntrada.MaxLength = 10
        Me.txtAliquotaPISValorEntrada.MostrarMensagem = True
        Me.txtAliquotaPISValorEntrada.Name = "txtAliquotaPISValorEntrada"
        Me.txtAliquotaPISValorEntrada.Size = New System.Drawing.Size(48, 21)
        Me.txtAliquotaPISValorEntrada.TabIndex = 3
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label37.Location = New System.Drawing.Point(8, 120)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(72, 16)
        Me.Label37.TabIndex = 33
        Me.Label37.Text = "Alíquota (R$)"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(8, 56)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 23)
        Me.Label38.TabIndex = 13
        Me.Label38.Text = "Tipo de Cálculo"
        '
        'cbTipoCalculoPisEntrada
        '
        Me.cbTipoCalculoPisEntrada.BackColor = System.Drawing.Color.White
        Me.cbTipoCalculoPisEntrada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCalculoPisEntrada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoCalculoPisEntrada.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoCalculoPisEntrada.Items.AddRange(New Object() {"", "PERCENTUAL", "VALOR"})
        Me.cbTipoCalculoPisEntrada.Location = New System.Drawing.Point(96, 56)
        Me.cbTipoCalculoPisEntrada.Name = "cbTipoCalculoPisEntrada"
        Me.cbTipoCalculoPisEntrada.Size = New System.Drawing.Size(104, 21)
        Me.cbTipoCalculoPisEntrada.TabIndex = 1
        '
        'txtCSTPISEntrada
        '
        Me.txtCSTPISEntrada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCSTPISEntrada.BackColor = System.Drawing.Color.White
        Me.txtCSTPISEntrada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtCSTPISEntrada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCSTPISEntrada.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtCSTPISEntrada.ForeColor = System.Drawing.Color.Navy
        Me.txtCSTPISEntrada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Comum
        Me.txtCSTPISEntrada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtCSTPISEntrada.Location = New System.Drawing.Point(96, 24)
        Me.txtCSTPISEntrada.MaxLength = 50
        Me.txtCSTPISEntrada.MostrarMensagem = True
        Me.txtCSTPISEntrada.Name = "txtCSTPISEntrada"
        Me.txtCSTPISEntrada.ReadOnly = True
        Me.txtCSTPISEntrada.Size = New System.Drawing.Size(72, 21)
        Me.txtCSTPISEntrada.TabIndex = 0
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(8, 24)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(48, 23)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "CST PIS"
        '
        'txtAliquotaPISPerEntrada
        '
        Me.txtAliquotaPISPerEntrada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaPISPerEntrada.BackColor = System.Drawing.Color.White
        Me.txtAliquotaPISPerEntrada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtAliquotaPISPerEntrada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaPISPerEntrada.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtAliquotaPISPerEntrada.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaPISPerEntrada.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtAliquotaPISPerEntrada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtAliquotaPISPerEntrada.Location = New System.Drawing.Point(96, 88)
        Me.txtAliquotaPISPerEntrada.MaxLength = 10
        Me.txtAliquotaPISPerEntrada.MostrarMensagem = True
        Me.txtAliquotaPISPerEntrada.Name = "txtAliquotaPISPerEntrada"
        Me.txtAliquotaPISPerEntrada.Size = New System.Drawing.Size(48, 21)
        Me.txtAliquotaPISPerEntrada.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label40.Location = New System.Drawing.Point(8, 88)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(72, 16)
        Me.Label40.TabIndex = 31
        Me.Label40.Text = "Alíquota (%)"
        '
        'txtCfopCompra
        '
        Me.txtCfopCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCfopCompra.BackColor = System.Drawing.Color.White
        Me.txtCfopCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtCfopCompra.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCfopCompra.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtCfopCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtCfopCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroInteiro
        Me.txtCfopCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtCfopCompra.Location = New System.Drawing.Point(74, 30)
        Me.txtCfopCompra.MaxLength = 4
        Me.txtCfopCompra.MostrarMensagem = True
        Me.txtCfopCompra.Name = "txtCfopCompra"
        Me.txtCfopCompra.ReadOnly = True
        Me.txtCfopCompra.Size = New System.Drawing.Size(56, 21)
        Me.txtCfopCompra.TabIndex = 1
        Me.txtCfopCompra.Text = "5102"
        '
        'lblCfopCompra
        '
        Me.lblCfopCompra.BackColor = System.Drawing.Color.Transparent
        Me.lblCfopCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCfopCompra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCfopCompra.Location = New System.Drawing.Point(28, 32)
        Me.lblCfopCompra.Name = "lblCfopCompra"
        Me.lblCfopCompra.Size = New System.Drawing.Size(40, 16)
        Me.lblCfopCompra.TabIndex = 44
        Me.lblCfopCompra.Text = "CFOP"
        '
        'cbTributoCompra
        '
        Me.cbTributoCompra.BackColor = System.Drawing.Color.White
        Me.cbTributoCompra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTributoCompra.Font = New System.Drawing.Font("Arial", 7.5!)
        Me.cbTributoCompra.ForeColor = System.Drawing.Color.Navy
        Me.cbTributoCompra.Items.AddRange(New Object() {"I", "T", "F", "N", "S"})
        Me.cbTributoCompra.Location = New System.Drawing.Point(184, 96)
        Me.cbTributoCompra.MaxLength = 100
        Me.cbTributoCompra.Name = "cbTributoCompra"
        Me.cbTributoCompra.Size = New System.Drawing.Size(56, 20)
        Me.cbTributoCompra.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(136, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 16)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Tributo"
        '
        'txtReducaoICMS
        '
        Me.txtReducaoICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtReducaoICMS.BackColor = System.Drawing.Color.White
        Me.txtReducaoICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtReducaoICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtReducaoICMS.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtReducaoICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtReducaoICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtReducaoICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtReducaoICMS.Location = New System.Drawing.Point(74, 96)
        Me.txtReducaoICMS.MaxLength = 10
        Me.txtReducaoICMS.MostrarMensagem = True
        Me.txtReducaoICMS.Name = "txtReducaoICMS"
        Me.txtReducaoICMS.Size = New System.Drawing.Size(56, 21)
        Me.txtReducaoICMS.TabIndex = 5
        Me.txtReducaoICMS.Text = "2,50"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "ICMS (%)"
        '
        'txtIPI
        '
        Me.txtIPI.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIPI.BackColor = System.Drawing.Color.White
        Me.txtIPI.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtIPI.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIPI.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtIPI.ForeColor = System.Drawing.Color.Navy
        Me.txtIPI.Formatacao = Controles.TextoNumerico.TipoFormatacao.MonetarioPositivo
        Me.txtIPI.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtIPI.Location = New System.Drawing.Point(184, 30)
        Me.txtIPI.MaxLength = 10
        Me.txtIPI.MostrarMensagem = True
        Me.txtIPI.Name = "txtIPI"
        Me.txtIPI.Size = New System.Drawing.Size(56, 21)
        Me.txtIPI.TabIndex = 2
        Me.txtIPI.Text = "2,50"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(133, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Valor IPI"
        '
        'txtCST
        '
        Me.txtCST.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCST.BackColor = System.Drawing.Color.White
        Me.txtCST.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtCST.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCST.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtCST.ForeColor = System.Drawing.Color.Navy
        Me.txtCST.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroInteiro
        Me.txtCST.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtCST.Location = New System.Drawing.Point(74, 63)
        Me.txtCST.MaxLength = 10
        Me.txtCST.MostrarMensagem = True
        Me.txtCST.Name = "txtCST"
        Me.txtCST.ReadOnly = True
        Me.txtCST.Size = New System.Drawing.Size(56, 21)
        Me.txtCST.TabIndex = 3
        Me.txtCST.Text = "5102"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(32, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "CST"
        '
        'txtPlano1
        '
        Me.txtPlano1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano1.BackColor = System.Drawing.Color.White
        Me.txtPlano1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtPlano1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano1.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtPlano1.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Comum
        Me.txtPlano1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtPlano1.Location = New System.Drawing.Point(72, 128)
        Me.txtPlano1.MaxLength = 10
        Me.txtPlano1.MostrarMensagem = True
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.ReadOnly = True
        Me.txtPlano1.Size = New System.Drawing.Size(168, 21)
        Me.txtPlano1.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Location = New System.Drawing.Point(12, 130)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 16)
        Me.Label22.TabIndex = 34
        Me.Label22.Text = "Plano 1"
        '
        'txtPlano2
        '
        Me.txtPlano2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano2.BackColor = System.Drawing.Color.White
        Me.txtPlano2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtPlano2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano2.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtPlano2.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Comum
        Me.txtPlano2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteDoWindows
        Me.txtPlano2.Location = New System.Drawing.Point(72, 160)
        Me.txtPlano2.MaxLength = 10
        Me.txtPlano2.MostrarMensagem = True
        Me.txtPlano2.Name = "txtPlano2"
        Me.txtPlano2.ReadOnly = True
        Me.txtPlano2.Size = New System.Drawing.Size(168, 21)
        Me.txtPlano2.TabIndex = 8
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Location = New System.Drawing.Point(12, 162)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 16)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "Plano 2"
        '
        'OutlookPanelPocket
        '
        Me.OutlookPanelPocket.Collapsed = False
        Me.OutlookPanelPocket.Controls.Add(Me.txtTextoPocket)
        Me.OutlookPanelPocket.Controls.Add(Me.Label12)
        Me.OutlookPanelPocket.Controls.Add(Me.PnPrdPocket)
        Me.OutlookPanelPocket.Controls.Add(Me.Label13)
        Me.OutlookPanelPocket.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPocket.Location = New System.Drawing.Point(0, 1686)
        Me.OutlookPanelPocket.Name = "OutlookPanelPocket"
        Me.OutlookPanelPocket.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelPocket.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelPocket.TabIndex = 9
        Me.OutlookPanelPocket.Text = "Pocket"
        '
        'txtTextoPocket
        '
        Me.txtTextoPocket.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTextoPocket.BackColor = System.Drawing.Color.White
        Me.txtTextoPocket.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtTextoPocket.EnterTab = Controles.TextoNumerico.SimNao.Nao
    End Sub

End Class
