Partial Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Produtos_Servicos))
        Me.txtTextoPocket.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtTextoPocket.ForeColor = System.Drawing.Color.Navy
        Me.txtTextoPocket.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Capitalize_Letras
        Me.txtTextoPocket.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtTextoPocket.Location = New System.Drawing.Point(88, 29)
        Me.txtTextoPocket.MaxLength = 21
        Me.txtTextoPocket.MostrarMensagem = True
        Me.txtTextoPocket.Name = "txtTextoPocket"
        Me.txtTextoPocket.Size = New System.Drawing.Size(152, 21)
        Me.txtTextoPocket.TabIndex = 0
        Me.txtTextoPocket.Text = "Marguerita Marguerita"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(8, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 16)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Texto do Botao"
        '
        'PnPrdPocket
        '
        Me.PnPrdPocket.BackColor = System.Drawing.Color.Khaki
        Me.PnPrdPocket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnPrdPocket.Controls.Add(Me.lblQtdePocket)
        Me.PnPrdPocket.Controls.Add(Me.lblPrdPocket)
        Me.PnPrdPocket.Location = New System.Drawing.Point(88, 56)
        Me.PnPrdPocket.Name = "PnPrdPocket"
        Me.PnPrdPocket.Size = New System.Drawing.Size(73, 22)
        Me.PnPrdPocket.TabIndex = 1
        '
        'lblQtdePocket
        '
        Me.lblQtdePocket.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblQtdePocket.ForeColor = System.Drawing.Color.Maroon
        Me.lblQtdePocket.Location = New System.Drawing.Point(52, 0)
        Me.lblQtdePocket.Name = "lblQtdePocket"
        Me.lblQtdePocket.Size = New System.Drawing.Size(23, 13)
        Me.lblQtdePocket.TabIndex = 1
        Me.lblQtdePocket.Text = "x1"
        '
        'lblPrdPocket
        '
        Me.lblPrdPocket.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPrdPocket.ForeColor = System.Drawing.Color.Maroon
        Me.lblPrdPocket.Location = New System.Drawing.Point(1, -1)
        Me.lblPrdPocket.Name = "lblPrdPocket"
        Me.lblPrdPocket.Size = New System.Drawing.Size(51, 22)
        Me.lblPrdPocket.TabIndex = 2
        Me.lblPrdPocket.Text = "Marguerita Marguerita"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(8, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 19)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Aparência"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutlookPanelTouch
        '
        Me.OutlookPanelTouch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OutlookPanelTouch.Collapsed = False
        Me.OutlookPanelTouch.Controls.Add(Me.txtQuantidadeMinimaAdicionais)
        Me.OutlookPanelTouch.Controls.Add(Me.lblQuantidadeMinimaAdicionais)
        Me.OutlookPanelTouch.Controls.Add(Me.txtQuantidadeMaximaAdicionais)
        Me.OutlookPanelTouch.Controls.Add(Me.chkNaoVenderAdicional)
        Me.OutlookPanelTouch.Controls.Add(Me.chkApenasUmAdicional)
        Me.OutlookPanelTouch.Controls.Add(Me.chkAdicionalApenasCascata)
        Me.OutlookPanelTouch.Controls.Add(Me.chkExibeAdicional)
        Me.OutlookPanelTouch.Controls.Add(Me.chkMaisVendido)
        Me.OutlookPanelTouch.Controls.Add(Me.txtOrdemMaisVendido)
        Me.OutlookPanelTouch.Controls.Add(Me.Label20)
        Me.OutlookPanelTouch.Controls.Add(Me.txtOrdemSubgrupo)
        Me.OutlookPanelTouch.Controls.Add(Me.ColorEdit3)
        Me.OutlookPanelTouch.Controls.Add(Me.ChkDescontoAutomatico)
        Me.OutlookPanelTouch.Controls.Add(Me.ChkComplemento)
        Me.OutlookPanelTouch.Controls.Add(Me.ColorEdit2)
        Me.OutlookPanelTouch.Controls.Add(Me.ColorEdit1)
        Me.OutlookPanelTouch.Controls.Add(Me.lblCorTouch2)
        Me.OutlookPanelTouch.Controls.Add(Me.Panel2)
        Me.OutlookPanelTouch.Controls.Add(Me.txtTextoBotao)
        Me.OutlookPanelTouch.Controls.Add(Me.lblTextoBotaoTouch)
        Me.OutlookPanelTouch.Controls.Add(Me.lblCorTouch1)
        Me.OutlookPanelTouch.Controls.Add(Me.Label1)
        Me.OutlookPanelTouch.Controls.Add(Me.Label23)
        Me.OutlookPanelTouch.Controls.Add(Me.lblQuantidadeMaximaAdicionais)
        Me.OutlookPanelTouch.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelTouch.Location = New System.Drawing.Point(0, 1664)
        Me.OutlookPanelTouch.Name = "OutlookPanelTouch"
        Me.OutlookPanelTouch.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelTouch.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelTouch.TabIndex = 8
        Me.OutlookPanelTouch.Text = "Touch Screen"
        '
        'txtQuantidadeMinimaAdicionais
        '
        Me.txtQuantidadeMinimaAdicionais.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtQuantidadeMinimaAdicionais.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeMinimaAdicionais.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtQuantidadeMinimaAdicionais.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQuantidadeMinimaAdicionais.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtQuantidadeMinimaAdicionais.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeMinimaAdicionais.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Sem_Caracteres
        Me.txtQuantidadeMinimaAdicionais.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQuantidadeMinimaAdicionais.Location = New System.Drawing.Point(160, 313)
        Me.txtQuantidadeMinimaAdicionais.MaxLength = 4
        Me.txtQuantidadeMinimaAdicionais.MostrarMensagem = True
        Me.txtQuantidadeMinimaAdicionais.Name = "txtQuantidadeMinimaAdicionais"
        Me.txtQuantidadeMinimaAdicionais.Size = New System.Drawing.Size(64, 21)
        Me.txtQuantidadeMinimaAdicionais.TabIndex = 32
        Me.txtQuantidadeMinimaAdicionais.Text = "3"
        '
        'lblQuantidadeMinimaAdicionais
        '
        Me.lblQuantidadeMinimaAdicionais.BackColor = System.Drawing.Color.Transparent
        Me.lblQuantidadeMinimaAdicionais.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantidadeMinimaAdicionais.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblQuantidadeMinimaAdicionais.Location = New System.Drawing.Point(8, 314)
        Me.lblQuantidadeMinimaAdicionais.Name = "lblQuantidadeMinimaAdicionais"
        Me.lblQuantidadeMinimaAdicionais.Size = New System.Drawing.Size(160, 16)
        Me.lblQuantidadeMinimaAdicionais.TabIndex = 33
        Me.lblQuantidadeMinimaAdicionais.Text = "Qtde Mínima de Adicionais"
        '
        'txtQuantidadeMaximaAdicionais
        '
        Me.txtQuantidadeMaximaAdicionais.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtQuantidadeMaximaAdicionais.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeMaximaAdicionais.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtQuantidadeMaximaAdicionais.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQuantidadeMaximaAdicionais.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtQuantidadeMaximaAdicionais.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeMaximaAdicionais.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Sem_Caracteres
        Me.txtQuantidadeMaximaAdicionais.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQuantidadeMaximaAdicionais.Location = New System.Drawing.Point(160, 286)
        Me.txtQuantidadeMaximaAdicionais.MaxLength = 4
        Me.txtQuantidadeMaximaAdicionais.MostrarMensagem = True
        Me.txtQuantidadeMaximaAdicionais.Name = "txtQuantidadeMaximaAdicionais"
        Me.txtQuantidadeMaximaAdicionais.Size = New System.Drawing.Size(64, 21)
        Me.txtQuantidadeMaximaAdicionais.TabIndex = 9
        Me.txtQuantidadeMaximaAdicionais.Text = "3"
        '
        'chkNaoVenderAdicional
        '
        Me.chkNaoVenderAdicional.BackColor = System.Drawing.Color.Transparent
        Me.chkNaoVenderAdicional.ForeColor = System.Drawing.Color.Navy
        Me.chkNaoVenderAdicional.Image = Nothing
        Me.chkNaoVenderAdicional.Location = New System.Drawing.Point(8, 412)
        Me.chkNaoVenderAdicional.Name = "chkNaoVenderAdicional"
        Me.chkNaoVenderAdicional.Size = New System.Drawing.Size(144, 24)
        Me.chkNaoVenderAdicional.TabIndex = 13
        Me.chkNaoVenderAdicional.Text = "Não Vender Adicional"
        Me.chkNaoVenderAdicional.UseVisualStyleBackColor = False
        '
        'chkApenasUmAdicional
        '
        Me.chkApenasUmAdicional.BackColor = System.Drawing.Color.Transparent
        Me.chkApenasUmAdicional.ForeColor = System.Drawing.Color.Navy
        Me.chkApenasUmAdicional.Image = Nothing
        Me.chkApenasUmAdicional.Location = New System.Drawing.Point(8, 388)
        Me.chkApenasUmAdicional.Name = "chkApenasUmAdicional"
        Me.chkApenasUmAdicional.Size = New System.Drawing.Size(144, 24)
        Me.chkApenasUmAdicional.TabIndex = 12
        Me.chkApenasUmAdicional.Text = "Apenas Um Adicional"
        Me.chkApenasUmAdicional.UseVisualStyleBackColor = False
        '
        'chkAdicionalApenasCascata
        '
        Me.chkAdicionalApenasCascata.BackColor = System.Drawing.Color.Transparent
        Me.chkAdicionalApenasCascata.ForeColor = System.Drawing.Color.Navy
        Me.chkAdicionalApenasCascata.Image = Nothing
        Me.chkAdicionalApenasCascata.Location = New System.Drawing.Point(8, 364)
        Me.chkAdicionalApenasCascata.Name = "chkAdicionalApenasCascata"
        Me.chkAdicionalApenasCascata.Size = New System.Drawing.Size(184, 24)
        Me.chkAdicionalApenasCascata.TabIndex = 11
        Me.chkAdicionalApenasCascata.Text = "Adicional Apenas em Cascata"
        Me.chkAdicionalApenasCascata.UseVisualStyleBackColor = False
        '
        'chkExibeAdicional
        '
        Me.chkExibeAdicional.BackColor = System.Drawing.Color.Transparent
        Me.chkExibeAdicional.ForeColor = System.Drawing.Color.Navy
        Me.chkExibeAdicional.Image = Nothing
        Me.chkExibeAdicional.Location = New System.Drawing.Point(8, 340)
        Me.chkExibeAdicional.Name = "chkExibeAdicional"
        Me.chkExibeAdicional.Size = New System.Drawing.Size(152, 24)
        Me.chkExibeAdicional.TabIndex = 10
        Me.chkExibeAdicional.Text = "Exibe Adicional"
        Me.chkExibeAdicional.UseVisualStyleBackColor = False
        '
        'chkMaisVendido
        '
        Me.chkMaisVendido.BackColor = System.Drawing.Color.Transparent
        Me.chkMaisVendido.ForeColor = System.Drawing.Color.Navy
        Me.chkMaisVendido.Image = Nothing
        Me.chkMaisVendido.Location = New System.Drawing.Point(112, 197)
        Me.chkMaisVendido.Name = "chkMaisVendido"
        Me.chkMaisVendido.Size = New System.Drawing.Size(104, 24)
        Me.chkMaisVendido.TabIndex = 6
        Me.chkMaisVendido.Text = "Mais Vendidos"
        Me.chkMaisVendido.UseVisualStyleBackColor = False
        '
        'txtOrdemMaisVendido
        '
        Me.txtOrdemMaisVendido.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtOrdemMaisVendido.BackColor = System.Drawing.Color.White
        Me.txtOrdemMaisVendido.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtOrdemMaisVendido.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtOrdemMaisVendido.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtOrdemMaisVendido.ForeColor = System.Drawing.Color.Navy
        Me.txtOrdemMaisVendido.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Sem_Caracteres
        Me.txtOrdemMaisVendido.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtOrdemMaisVendido.Location = New System.Drawing.Point(160, 259)
        Me.txtOrdemMaisVendido.MaxLength = 4
        Me.txtOrdemMaisVendido.MostrarMensagem = True
        Me.txtOrdemMaisVendido.Name = "txtOrdemMaisVendido"
        Me.txtOrdemMaisVendido.ReadOnly = True
        Me.txtOrdemMaisVendido.Size = New System.Drawing.Size(64, 21)
        Me.txtOrdemMaisVendido.TabIndex = 8
        Me.txtOrdemMaisVendido.Text = "10"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(8, 234)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(136, 16)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Ordenação no Subgrupo"
        '
        'txtOrdemSubgrupo
        '
        Me.txtOrdemSubgrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtOrdemSubgrupo.BackColor = System.Drawing.Color.White
        Me.txtOrdemSubgrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtOrdemSubgrupo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtOrdemSubgrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtOrdemSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtOrdemSubgrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Sem_Caracteres
        Me.txtOrdemSubgrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtOrdemSubgrupo.Location = New System.Drawing.Point(160, 232)
        Me.txtOrdemSubgrupo.MaxLength = 4
        Me.txtOrdemSubgrupo.MostrarMensagem = True
        Me.txtOrdemSubgrupo.Name = "txtOrdemSubgrupo"
        Me.txtOrdemSubgrupo.ReadOnly = True
        Me.txtOrdemSubgrupo.Size = New System.Drawing.Size(64, 21)
        Me.txtOrdemSubgrupo.TabIndex = 7
        Me.txtOrdemSubgrupo.Text = "10"
        '
        'ColorEdit3
        '
        Me.ColorEdit3.EditValue = System.Drawing.Color.Empty
        Me.ColorEdit3.EnterMoveNextControl = True
        Me.ColorEdit3.Location = New System.Drawing.Point(88, 112)
        Me.ColorEdit3.Name = "ColorEdit3"
        Me.ColorEdit3.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.ColorEdit3.Properties.Appearance.Options.UseBackColor = True
        Me.ColorEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEdit3.Size = New System.Drawing.Size(152, 20)
        Me.ColorEdit3.TabIndex = 3
        '
        'ChkDescontoAutomatico
        '
        Me.ChkDescontoAutomatico.BackColor = System.Drawing.Color.Transparent
        Me.ChkDescontoAutomatico.ForeColor = System.Drawing.Color.Navy
        Me.ChkDescontoAutomatico.Image = Nothing
        Me.ChkDescontoAutomatico.Location = New System.Drawing.Point(112, 173)
        Me.ChkDescontoAutomatico.Name = "ChkDescontoAutomatico"
        Me.ChkDescontoAutomatico.Size = New System.Drawing.Size(128, 24)
        Me.ChkDescontoAutomatico.TabIndex = 5
        Me.ChkDescontoAutomatico.Text = "Desconto Automático"
        Me.ChkDescontoAutomatico.UseVisualStyleBackColor = False
        '
        'ChkComplemento
        '
        Me.ChkComplemento.BackColor = System.Drawing.Color.Transparent
        Me.ChkComplemento.ForeColor = System.Drawing.Color.Navy
        Me.ChkComplemento.Image = Nothing
        Me.ChkComplemento.Location = New System.Drawing.Point(112, 149)
        Me.ChkComplemento.Name = "ChkComplemento"
        Me.ChkComplemento.Size = New System.Drawing.Size(88, 24)
        Me.ChkComplemento.TabIndex = 4
        Me.ChkComplemento.Text = "Complemento"
        Me.ChkComplemento.UseVisualStyleBackColor = False
        '
        'ColorEdit2
        '
        Me.ColorEdit2.EditValue = System.Drawing.Color.Empty
        Me.ColorEdit2.EnterMoveNextControl = True
        Me.ColorEdit2.Location = New System.Drawing.Point(88, 84)
        Me.ColorEdit2.Name = "ColorEdit2"
        Me.ColorEdit2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.ColorEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.ColorEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEdit2.Size = New System.Drawing.Size(152, 20)
        Me.ColorEdit2.TabIndex = 2
        '
        'ColorEdit1
        '
        Me.ColorEdit1.EditValue = System.Drawing.Color.Empty
        Me.ColorEdit1.EnterMoveNextControl = True
        Me.ColorEdit1.Location = New System.Drawing.Point(88, 56)
        Me.ColorEdit1.Name = "ColorEdit1"
        Me.ColorEdit1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.ColorEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.ColorEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEdit1.Size = New System.Drawing.Size(152, 20)
        Me.ColorEdit1.TabIndex = 1
        '
        'lblCorTouch2
        '
        Me.lblCorTouch2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCorTouch2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorTouch2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCorTouch2.Location = New System.Drawing.Point(6, 87)
        Me.lblCorTouch2.Name = "lblCorTouch2"
        Me.lblCorTouch2.Size = New System.Drawing.Size(82, 16)
        Me.lblCorTouch2.TabIndex = 21
        Me.lblCorTouch2.Text = "Cor do Botao 2"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.btnTouch)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Location = New System.Drawing.Point(13, 144)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(88, 80)
        Me.Panel2.TabIndex = 8
        '
        'btnTouch
        '
        Me.btnTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnTouch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnTouch.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnTouch.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnTouch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnTouch.Appearance.Options.UseBackColor = True
        Me.btnTouch.Appearance.Options.UseBorderColor = True
        Me.btnTouch.Appearance.Options.UseFont = True
        Me.btnTouch.Appearance.Options.UseForeColor = True
        Me.btnTouch.Appearance.Options.UseTextOptions = True
        Me.btnTouch.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnTouch.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnTouch.Image = CType(resources.GetObject("btnTouch.Image"), System.Drawing.Image)
        Me.btnTouch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnTouch.Location = New System.Drawing.Point(4, 8)
        Me.btnTouch.Name = "btnTouch"
        Me.btnTouch.Size = New System.Drawing.Size(80, 64)
        Me.btnTouch.TabIndex = 227
        Me.btnTouch.Text = "[Nome Produto]"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Location = New System.Drawing.Point(-136, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(136, 16)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "Foto"
        '
        'txtTextoBotao
        '
        Me.txtTextoBotao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtTextoBotao.BackColor = System.Drawing.Color.White
        Me.txtTextoBotao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtTextoBotao.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtTextoBotao.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtTextoBotao.ForeColor = System.Drawing.Color.Navy
        Me.txtTextoBotao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Capitalize_Letras
        Me.txtTextoBotao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTextoBotao.Location = New System.Drawing.Point(88, 29)
        Me.txtTextoBotao.MaxLength = 50
        Me.txtTextoBotao.MostrarMensagem = True
        Me.txtTextoBotao.Name = "txtTextoBotao"
        Me.txtTextoBotao.Size = New System.Drawing.Size(152, 21)
        Me.txtTextoBotao.TabIndex = 0
        Me.txtTextoBotao.Text = "COCA COLA"
        '
        'lblTextoBotaoTouch
        '
        Me.lblTextoBotaoTouch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTextoBotaoTouch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoBotaoTouch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTextoBotaoTouch.Location = New System.Drawing.Point(6, 31)
        Me.lblTextoBotaoTouch.Name = "lblTextoBotaoTouch"
        Me.lblTextoBotaoTouch.Size = New System.Drawing.Size(82, 16)
        Me.lblTextoBotaoTouch.TabIndex = 16
        Me.lblTextoBotaoTouch.Text = "Texto do Botão"
        '
        'lblCorTouch1
        '
        Me.lblCorTouch1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCorTouch1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorTouch1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCorTouch1.Location = New System.Drawing.Point(6, 58)
        Me.lblCorTouch1.Name = "lblCorTouch1"
        Me.lblCorTouch1.Size = New System.Drawing.Size(82, 16)
        Me.lblCorTouch1.TabIndex = 18
        Me.lblCorTouch1.Text = "Cor do Botao 1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(6, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Cor da Letra"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Location = New System.Drawing.Point(8, 261)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(144, 16)
        Me.Label23.TabIndex = 29
        Me.Label23.Text = "Ordenação Mais Vendidos"
        '
        'lblQuantidadeMaximaAdicionais
        '
        Me.lblQuantidadeMaximaAdicionais.BackColor = System.Drawing.Color.Transparent
        Me.lblQuantidadeMaximaAdicionais.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantidadeMaximaAdicionais.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblQuantidadeMaximaAdicionais.Location = New System.Drawing.Point(8, 288)
        Me.lblQuantidadeMaximaAdicionais.Name = "lblQuantidadeMaximaAdicionais"
        Me.lblQuantidadeMaximaAdicionais.Size = New System.Drawing.Size(160, 16)
        Me.lblQuantidadeMaximaAdicionais.TabIndex = 31
        Me.lblQuantidadeMaximaAdicionais.Text = "Qtde Máxima de Adicionais"
        '
        'OutlookPanelEstoqueAux
        '
        Me.OutlookPanelEstoqueAux.Collapsed = False
        Me.OutlookPanelEstoqueAux.Controls.Add(Me.txtEstoqueTotal)
        Me.OutlookPanelEstoqueAux.Controls.Add(Me.Label9)
        Me.OutlookPanelEstoqueAux.Controls.Add(Me.GradeEstoqueAux)
        Me.OutlookPanelEstoqueAux.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelEstoqueAux.Location = New System.Drawing.Point(0, 1642)
        Me.OutlookPanelEstoqueAux.Name = "OutlookPanelEstoqueAux"
        Me.OutlookPanelEstoqueAux.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelEstoqueAux.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelEstoqueAux.TabIndex = 7
        Me.OutlookPanelEstoqueAux.Text = "Estoque Auxiliar"
        '
        'txtEstoqueTotal
        '
        Me.txtEstoqueTotal.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtEstoqueTotal.BackColor = System.Drawing.Color.White
        Me.txtEstoqueTotal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editando
        Me.txtEstoqueTotal.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtEstoqueTotal.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtEstoqueTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstoqueTotal.ForeColor = System.Drawing.Color.Navy
        Me.txtEstoqueTotal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal_3
        Me.txtEstoqueTotal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtEstoqueTotal.Location = New System.Drawing.Point(157, 179)
        Me.txtEstoqueTotal.MaxLength = 10
        Me.txtEstoqueTotal.MostrarMensagem = True
        Me.txtEstoqueTotal.Name = "txtEstoqueTotal"
        Me.txtEstoqueTotal.ReadOnly = True
        Me.txtEstoqueTotal.Size = New System.Drawing.Size(88, 20)
        Me.txtEstoqueTotal.TabIndex = 209
        Me.txtEstoqueTotal.Text = "2.000,00"
        Me.txtEstoqueTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(65, 181)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 14)
        Me.Label9.TabIndex = 210
        Me.Label9.Text = "Total em Estoque:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GradeEstoqueAux
        '
        Me.GradeEstoqueAux.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GradeEstoqueAux.Location = New System.Drawing.Point(8, 32)
        Me.GradeEstoqueAux.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GradeEstoqueAux.MainView = Me.GridView4
        Me.GradeEstoqueAux.Name = "GradeEstoqueAux"
        Me.GradeEstoqueAux.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2})
        Me.GradeEstoqueAux.Size = New System.Drawing.Size(215, 136)
        Me.GradeEstoqueAux.TabIndex = 1
        Me.GradeEstoqueAux.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4, Me.GridView5})
        '
        'GridView4
        '
        Me.GridView4.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView4.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView4.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView4.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView4.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView4.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView4.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView4.Appearance.Empty.Options.UseBackColor = True
        Me.GridView4.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView4.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView4.Appearance.EvenRow.Options.UseFont = True
        Me.GridView4.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView4.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView4.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView4.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView4.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView4.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView4.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView4.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView4.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView4.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView4.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView4.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView4.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView4.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView4.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView4.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView4.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView4.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView4.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView4.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView4.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView4.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView4.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView4.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView4.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView4.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView4.Appearance.GroupRow.Options.UseFont = True
        Me.GridView4.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView4.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView4.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView4.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView4.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView4.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView4.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView4.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView4.Appearance.OddRow.Options.UseFont = True
        Me.GridView4.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView4.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView4.Appearance.Preview.Options.UseBackColor = True
        Me.GridView4.Appearance.Preview.Options.UseForeColor = True
        Me.GridView4.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView4.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.Row.Options.UseBackColor = True
        Me.GridView4.Appearance.Row.Options.UseFont = True
        Me.GridView4.Appearance.Row.Options.UseForeColor = True
        Me.GridView4.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView4.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView4.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView4.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView4.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView4.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView4.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView4.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_CodEstAux, Me.Col_NomeEstAux, Me.Col_QtdeAux})
        Me.GridView4.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView4.GridControl = Me.GradeEstoqueAux
        Me.GridView4.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView4.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridView4.GroupRowHeight = 0
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView4.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView4.OptionsNavigation.UseTabKey = False
        Me.GridView4.OptionsPrint.PrintDetails = True
        Me.GridView4.OptionsPrint.PrintFilterInfo = True
        Me.GridView4.OptionsPrint.PrintPreview = True
        Me.GridView4.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView4.OptionsView.EnableAppearanceOddRow = True
        Me.GridView4.OptionsView.ShowFooter = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView4.OptionsView.ShowIndicator = False
        Me.GridView4.PaintStyleName = "Style3D"
        Me.GridView4.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_CodEstAux, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_CodEstAux
        '
        Me.Col_CodEstAux.AppearanceCell.Options.UseTextOptions = True
        Me.Col_CodEstAux.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CodEstAux.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_CodEstAux.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CodEstAux.Caption = "Codigo"
        Me.Col_CodEstAux.FieldName = "Código Estoque"
        Me.Col_CodEstAux.Name = "Col_CodEstAux"
        Me.Col_CodEstAux.OptionsColumn.AllowEdit = False
        Me.Col_CodEstAux.OptionsColumn.AllowFocus = False
        Me.Col_CodEstAux.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_CodEstAux.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_CodEstAux.OptionsColumn.ReadOnly = True
        Me.Col_CodEstAux.OptionsFilter.AllowFilter = False
        Me.Col_CodEstAux.Visible = True
        Me.Col_CodEstAux.VisibleIndex = 0
        Me.Col_CodEstAux.Width = 60
        '
        'Col_NomeEstAux
        '
        Me.Col_NomeEstAux.AppearanceCell.Options.UseTextOptions = True
        Me.Col_NomeEstAux.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_NomeEstAux.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_NomeEstAux.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_NomeEstAux.Caption = "Estoque"
        Me.Col_NomeEstAux.DisplayFormat.FormatString = "n3"
        Me.Col_NomeEstAux.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_NomeEstAux.FieldName = "Nome Estoque"
        Me.Col_NomeEstAux.Name = "Col_NomeEstAux"
        Me.Col_NomeEstAux.OptionsColumn.AllowEdit = False
        Me.Col_NomeEstAux.OptionsColumn.AllowFocus = False
        Me.Col_NomeEstAux.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_NomeEstAux.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_NomeEstAux.OptionsColumn.ReadOnly = True
        Me.Col_NomeEstAux.OptionsFilter.AllowFilter = False
        Me.Col_NomeEstAux.Visible = True
        Me.Col_NomeEstAux.VisibleIndex = 1
        Me.Col_NomeEstAux.Width = 120
        '
        'Col_QtdeAux
        '
        Me.Col_QtdeAux.AppearanceCell.Options.UseTextOptions = True
        Me.Col_QtdeAux.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_QtdeAux.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_QtdeAux.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_QtdeAux.Caption = "Qtde"
        Me.Col_QtdeAux.DisplayFormat.FormatString = "n3"
        Me.Col_QtdeAux.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_QtdeAux.FieldName = "Quantidade Estoque"
        Me.Col_QtdeAux.Name = "Col_QtdeAux"
        Me.Col_QtdeAux.OptionsColumn.AllowEdit = False
        Me.Col_QtdeAux.OptionsColumn.AllowFocus = False
        Me.Col_QtdeAux.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_QtdeAux.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_QtdeAux.OptionsColumn.ReadOnly = True
        Me.Col_QtdeAux.OptionsFilter.AllowFilter = False
        Me.Col_QtdeAux.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade Estoque", "{0:n3}")})
        Me.Col_QtdeAux.Visible = True
        Me.Col_QtdeAux.VisibleIndex = 2
        Me.Col_QtdeAux.Width = 67
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    End Sub

End Class
