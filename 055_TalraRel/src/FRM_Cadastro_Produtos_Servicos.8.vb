Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart6()
        '
        'txtSetor
        '
        Me.txtSetor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSetor.BackColor = System.Drawing.Color.White
        Me.txtSetor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtSetor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSetor.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSetor.ForeColor = System.Drawing.Color.Navy
        Me.txtSetor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSetor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtSetor.Location = New System.Drawing.Point(48, 27)
        Me.txtSetor.MaxLength = 50
        Me.txtSetor.Name = "txtSetor"
        Me.txtSetor.Size = New System.Drawing.Size(192, 20)
        Me.txtSetor.TabIndex = 0
        Me.txtSetor.Text = ""
        '
        'lblSetor
        '
        Me.lblSetor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSetor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSetor.Location = New System.Drawing.Point(6, 29)
        Me.lblSetor.Name = "lblSetor"
        Me.lblSetor.Size = New System.Drawing.Size(66, 16)
        Me.lblSetor.TabIndex = 16
        Me.lblSetor.Text = "Setor"
        '
        'lblValidade1
        '
        Me.lblValidade1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblValidade1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValidade1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblValidade1.Location = New System.Drawing.Point(64, 88)
        Me.lblValidade1.Name = "lblValidade1"
        Me.lblValidade1.Size = New System.Drawing.Size(112, 16)
        Me.lblValidade1.TabIndex = 23
        Me.lblValidade1.Text = "Validade 1 (Número)"
        '
        'lblValidade2
        '
        Me.lblValidade2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblValidade2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValidade2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblValidade2.Location = New System.Drawing.Point(32, 116)
        Me.lblValidade2.Name = "lblValidade2"
        Me.lblValidade2.Size = New System.Drawing.Size(112, 16)
        Me.lblValidade2.TabIndex = 28
        Me.lblValidade2.Text = "Validade 2 (Texto)"
        '
        'OutlookPanelFiscal
        '
        Me.OutlookPanelFiscal.Collapsed = False
        Me.OutlookPanelFiscal.Controls.Add(Me.txtNCM)
        Me.OutlookPanelFiscal.Controls.Add(Me.lblNCM)
        Me.OutlookPanelFiscal.Controls.Add(Me.cbIPPT)
        Me.OutlookPanelFiscal.Controls.Add(Me.cbIAT)
        Me.OutlookPanelFiscal.Controls.Add(Me.cbTributo)
        Me.OutlookPanelFiscal.Controls.Add(Me.txtImposto)
        Me.OutlookPanelFiscal.Controls.Add(Me.lblImposto)
        Me.OutlookPanelFiscal.Controls.Add(Me.txtTextoFiscal)
        Me.OutlookPanelFiscal.Controls.Add(Me.lblTextoFiscal)
        Me.OutlookPanelFiscal.Controls.Add(Me.lblTributo)
        Me.OutlookPanelFiscal.Controls.Add(Me.Label16)
        Me.OutlookPanelFiscal.Controls.Add(Me.Label17)
        Me.OutlookPanelFiscal.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelFiscal.Location = New System.Drawing.Point(0, 66)
        Me.OutlookPanelFiscal.Name = "OutlookPanelFiscal"
        Me.OutlookPanelFiscal.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelFiscal.TabIndex = 3
        Me.OutlookPanelFiscal.Text = "Dados Fiscais"
        '
        'txtNCM
        '
        Me.txtNCM.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNCM.BackColor = System.Drawing.Color.White
        Me.txtNCM.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNCM.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNCM.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNCM.ForeColor = System.Drawing.Color.Navy
        Me.txtNCM.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtNCM.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNCM.Location = New System.Drawing.Point(80, 115)
        Me.txtNCM.MaxLength = 8
        Me.txtNCM.Name = "txtNCM"
        Me.txtNCM.Size = New System.Drawing.Size(64, 20)
        Me.txtNCM.TabIndex = 5
        Me.txtNCM.Text = ""
        '
        'lblNCM
        '
        Me.lblNCM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNCM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNCM.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNCM.Location = New System.Drawing.Point(8, 117)
        Me.lblNCM.Name = "lblNCM"
        Me.lblNCM.Size = New System.Drawing.Size(72, 16)
        Me.lblNCM.TabIndex = 29
        Me.lblNCM.Text = "NCM"
        '
        'cbIPPT
        '
        Me.cbIPPT.BackColor = System.Drawing.Color.White
        Me.cbIPPT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIPPT.ForeColor = System.Drawing.Color.Navy
        Me.cbIPPT.Items.AddRange(New Object() {"", "P", "T"})
        Me.cbIPPT.Location = New System.Drawing.Point(192, 85)
        Me.cbIPPT.MaxLength = 100
        Me.cbIPPT.Name = "cbIPPT"
        Me.cbIPPT.Size = New System.Drawing.Size(48, 21)
        Me.cbIPPT.TabIndex = 4
        '
        'cbIAT
        '
        Me.cbIAT.BackColor = System.Drawing.Color.White
        Me.cbIAT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIAT.ForeColor = System.Drawing.Color.Navy
        Me.cbIAT.Items.AddRange(New Object() {"", "A", "T"})
        Me.cbIAT.Location = New System.Drawing.Point(80, 85)
        Me.cbIAT.MaxLength = 100
        Me.cbIAT.Name = "cbIAT"
        Me.cbIAT.Size = New System.Drawing.Size(64, 21)
        Me.cbIAT.TabIndex = 3
        '
        'cbTributo
        '
        Me.cbTributo.BackColor = System.Drawing.Color.White
        Me.cbTributo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTributo.ForeColor = System.Drawing.Color.Navy
        Me.cbTributo.Items.AddRange(New Object() {"I", "T", "F", "N", "S"})
        Me.cbTributo.Location = New System.Drawing.Point(192, 55)
        Me.cbTributo.MaxLength = 100
        Me.cbTributo.Name = "cbTributo"
        Me.cbTributo.Size = New System.Drawing.Size(48, 21)
        Me.cbTributo.TabIndex = 2
        '
        'txtImposto
        '
        Me.txtImposto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtImposto.BackColor = System.Drawing.Color.White
        Me.txtImposto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtImposto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtImposto.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtImposto.ForeColor = System.Drawing.Color.Navy
        Me.txtImposto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Porcento
        Me.txtImposto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtImposto.Location = New System.Drawing.Point(80, 56)
        Me.txtImposto.MaxLength = 10
        Me.txtImposto.Name = "txtImposto"
        Me.txtImposto.Size = New System.Drawing.Size(64, 20)
        Me.txtImposto.TabIndex = 1
        Me.txtImposto.Text = ""
        '
        'lblImposto
        '
        Me.lblImposto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblImposto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImposto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblImposto.Location = New System.Drawing.Point(8, 58)
        Me.lblImposto.Name = "lblImposto"
        Me.lblImposto.Size = New System.Drawing.Size(72, 16)
        Me.lblImposto.TabIndex = 19
        Me.lblImposto.Text = "Imposto (%)"
        '
        'txtTextoFiscal
        '
        Me.txtTextoFiscal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTextoFiscal.BackColor = System.Drawing.Color.White
        Me.txtTextoFiscal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTextoFiscal.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTextoFiscal.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtTextoFiscal.ForeColor = System.Drawing.Color.Navy
        Me.txtTextoFiscal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtTextoFiscal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTextoFiscal.Location = New System.Drawing.Point(80, 27)
        Me.txtTextoFiscal.MaxLength = 50
        Me.txtTextoFiscal.Name = "txtTextoFiscal"
        Me.txtTextoFiscal.Size = New System.Drawing.Size(160, 20)
        Me.txtTextoFiscal.TabIndex = 0
        Me.txtTextoFiscal.Text = ""
        '
        'lblTextoFiscal
        '
        Me.lblTextoFiscal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTextoFiscal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoFiscal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTextoFiscal.Location = New System.Drawing.Point(6, 29)
        Me.lblTextoFiscal.Name = "lblTextoFiscal"
        Me.lblTextoFiscal.Size = New System.Drawing.Size(66, 16)
        Me.lblTextoFiscal.TabIndex = 16
        Me.lblTextoFiscal.Text = "Texto Fiscal"
        '
        'lblTributo
        '
        Me.lblTributo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTributo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTributo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTributo.Location = New System.Drawing.Point(150, 58)
        Me.lblTributo.Name = "lblTributo"
        Me.lblTributo.Size = New System.Drawing.Size(44, 16)
        Me.lblTributo.TabIndex = 23
        Me.lblTributo.Text = "Tributo"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(8, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "IAT"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(160, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 16)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "IPPT"
        '
        'OutlookPanelGeral
        '
        Me.OutlookPanelGeral.Collapsed = False
        Me.OutlookPanelGeral.Controls.Add(Me.chkContabilizarTicketMedio)
        Me.OutlookPanelGeral.Controls.Add(Me.chkNaoVendavel)
        Me.OutlookPanelGeral.Controls.Add(Me.chkImprimirMonitor)
        Me.OutlookPanelGeral.Controls.Add(Me.chkBloquearPreco)
        Me.OutlookPanelGeral.Controls.Add(Me.txtPontoDesconto)
        Me.OutlookPanelGeral.Controls.Add(Me.lblPontoDesconto)
        Me.OutlookPanelGeral.Controls.Add(Me.chkInventario)
        Me.OutlookPanelGeral.Controls.Add(Me.chkNaoEstoqueOnLine)
        Me.OutlookPanelGeral.Controls.Add(Me.chkImprimir_Ticket_1a1)
        Me.OutlookPanelGeral.Controls.Add(Me.chkImprimir_Boqueta)
        Me.OutlookPanelGeral.Controls.Add(Me.chkPermitirVendaFracionada)
        Me.OutlookPanelGeral.Controls.Add(Me.chkAuditoria)
        Me.OutlookPanelGeral.Controls.Add(Me.chkCobrarConsumacao)
        Me.OutlookPanelGeral.Controls.Add(Me.chkCobrarServico)
        Me.OutlookPanelGeral.Controls.Add(Me.txtCreditosPromoter)
        Me.OutlookPanelGeral.Controls.Add(Me.lblCreditosPromoter)
        Me.OutlookPanelGeral.Controls.Add(Me.txtPontosFidelidade)
        Me.OutlookPanelGeral.Controls.Add(Me.txtTeclaTerminal)
        Me.OutlookPanelGeral.Controls.Add(Me.txtQuantidadeMaximaVenda)
        Me.OutlookPanelGeral.Controls.Add(Me.lblQtdeMaxima)
        Me.OutlookPanelGeral.Controls.Add(Me.lblTeclaTerminal)
        Me.OutlookPanelGeral.Controls.Add(Me.lblPontosFidelidade)
        Me.OutlookPanelGeral.Controls.Add(Me.chkExigeObservacao)
        Me.OutlookPanelGeral.Controls.Add(Me.chkMenorIdade)
        Me.OutlookPanelGeral.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelGeral.Location = New System.Drawing.Point(0, 44)
        Me.OutlookPanelGeral.Name = "OutlookPanelGeral"
        Me.OutlookPanelGeral.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelGeral.TabIndex = 2
        Me.OutlookPanelGeral.Text = "Geral"
        '
        'chkContabilizarTicketMedio
        '
        Me.chkContabilizarTicketMedio.BackColor = System.Drawing.Color.Transparent
        Me.chkContabilizarTicketMedio.ForeColor = System.Drawing.Color.Navy
        Me.chkContabilizarTicketMedio.Image = Nothing
        Me.chkContabilizarTicketMedio.Location = New System.Drawing.Point(8, 240)
        Me.chkContabilizarTicketMedio.Name = "chkContabilizarTicketMedio"
        Me.chkContabilizarTicketMedio.Size = New System.Drawing.Size(160, 24)
        Me.chkContabilizarTicketMedio.TabIndex = 8
        Me.chkContabilizarTicketMedio.Text = "Contabilizar Ticket Médio"
        '
        'chkNaoVendavel
        '
        Me.chkNaoVendavel.BackColor = System.Drawing.Color.Transparent
        Me.chkNaoVendavel.ForeColor = System.Drawing.Color.Navy
        Me.chkNaoVendavel.Image = Nothing
        Me.chkNaoVendavel.Location = New System.Drawing.Point(128, 264)
        Me.chkNaoVendavel.Name = "chkNaoVendavel"
        Me.chkNaoVendavel.TabIndex = 10
        Me.chkNaoVendavel.Text = "Não Vendável"
        '
        'chkImprimirMonitor
        '
        Me.chkImprimirMonitor.BackColor = System.Drawing.Color.Transparent
        Me.chkImprimirMonitor.Checked = True
        Me.chkImprimirMonitor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkImprimirMonitor.ForeColor = System.Drawing.Color.Navy
        Me.chkImprimirMonitor.Image = Nothing
        Me.chkImprimirMonitor.Location = New System.Drawing.Point(128, 336)
        Me.chkImprimirMonitor.Name = "chkImprimirMonitor"
        Me.chkImprimirMonitor.Size = New System.Drawing.Size(105, 24)
        Me.chkImprimirMonitor.TabIndex = 16
        Me.chkImprimirMonitor.Text = "Imprimir Monitor"
        '
        'chkBloquearPreco
        '
        Me.chkBloquearPreco.BackColor = System.Drawing.Color.Transparent
        Me.chkBloquearPreco.Checked = True
        Me.chkBloquearPreco.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBloquearPreco.ForeColor = System.Drawing.Color.Navy
        Me.chkBloquearPreco.Image = Nothing
        Me.chkBloquearPreco.Location = New System.Drawing.Point(8, 336)
        Me.chkBloquearPreco.Name = "chkBloquearPreco"
        Me.chkBloquearPreco.Size = New System.Drawing.Size(96, 24)
        Me.chkBloquearPreco.TabIndex = 15
        Me.chkBloquearPreco.Text = "Bloquear Preço"
        '
        'txtPontoDesconto
        '
        Me.txtPontoDesconto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontoDesconto.BackColor = System.Drawing.Color.White
        Me.txtPontoDesconto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPontoDesconto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontoDesconto.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtPontoDesconto.ForeColor = System.Drawing.Color.Navy
        Me.txtPontoDesconto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Porcento
        Me.txtPontoDesconto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPontoDesconto.Location = New System.Drawing.Point(160, 116)
        Me.txtPontoDesconto.MaxLength = 10
        Me.txtPontoDesconto.Name = "txtPontoDesconto"
        Me.txtPontoDesconto.Size = New System.Drawing.Size(80, 20)
        Me.txtPontoDesconto.TabIndex = 3
        Me.txtPontoDesconto.Text = "10,00"
        '
        'lblPontoDesconto
        '
        Me.lblPontoDesconto.BackColor = System.Drawing.Color.Transparent
        Me.lblPontoDesconto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPontoDesconto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPontoDesconto.Location = New System.Drawing.Point(8, 118)
        Me.lblPontoDesconto.Name = "lblPontoDesconto"
        Me.lblPontoDesconto.Size = New System.Drawing.Size(128, 16)
        Me.lblPontoDesconto.TabIndex = 28
        Me.lblPontoDesconto.Text = "Pontos para Desconto"
        '
        'chkInventario
        '
        Me.chkInventario.BackColor = System.Drawing.Color.Transparent
        Me.chkInventario.ForeColor = System.Drawing.Color.Navy
        Me.chkInventario.Image = Nothing
        Me.chkInventario.Location = New System.Drawing.Point(8, 216)
        Me.chkInventario.Name = "chkInventario"
        Me.chkInventario.Size = New System.Drawing.Size(160, 24)
        Me.chkInventario.TabIndex = 7
        Me.chkInventario.Text = "Inventário no Fechamento"
        '
        'chkNaoEstoqueOnLine
        '
        Me.chkNaoEstoqueOnLine.BackColor = System.Drawing.Color.Transparent
        Me.chkNaoEstoqueOnLine.ForeColor = System.Drawing.Color.Navy
        Me.chkNaoEstoqueOnLine.Image = Nothing
        Me.chkNaoEstoqueOnLine.Location = New System.Drawing.Point(8, 192)
        Me.chkNaoEstoqueOnLine.Name = "chkNaoEstoqueOnLine"
        Me.chkNaoEstoqueOnLine.Size = New System.Drawing.Size(160, 24)
        Me.chkNaoEstoqueOnLine.TabIndex = 6
        Me.chkNaoEstoqueOnLine.Text = "Baixar Estoque On Line"
        '
        'chkImprimir_Ticket_1a1
        '
        Me.chkImprimir_Ticket_1a1.BackColor = System.Drawing.Color.Transparent
        Me.chkImprimir_Ticket_1a1.Checked = True
        Me.chkImprimir_Ticket_1a1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkImprimir_Ticket_1a1.ForeColor = System.Drawing.Color.Navy
        Me.chkImprimir_Ticket_1a1.Image = Nothing
        Me.chkImprimir_Ticket_1a1.Location = New System.Drawing.Point(128, 360)
        Me.chkImprimir_Ticket_1a1.Name = "chkImprimir_Ticket_1a1"
        Me.chkImprimir_Ticket_1a1.Size = New System.Drawing.Size(128, 24)
        Me.chkImprimir_Ticket_1a1.TabIndex = 18
        Me.chkImprimir_Ticket_1a1.Text = "Imprimir Ticket 1 a 1"
        '
        'chkImprimir_Boqueta
        '
        Me.chkImprimir_Boqueta.BackColor = System.Drawing.Color.Transparent
        Me.chkImprimir_Boqueta.Checked = True
        Me.chkImprimir_Boqueta.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkImprimir_Boqueta.ForeColor = System.Drawing.Color.Navy
        Me.chkImprimir_Boqueta.Image = Nothing
        Me.chkImprimir_Boqueta.Location = New System.Drawing.Point(8, 360)
        Me.chkImprimir_Boqueta.Name = "chkImprimir_Boqueta"
        Me.chkImprimir_Boqueta.Size = New System.Drawing.Size(112, 24)
        Me.chkImprimir_Boqueta.TabIndex = 17
        Me.chkImprimir_Boqueta.Text = "Imprimir Boqueta"
        '
        'chkPermitirVendaFracionada
        '
        Me.chkPermitirVendaFracionada.BackColor = System.Drawing.Color.Transparent
        Me.chkPermitirVendaFracionada.ForeColor = System.Drawing.Color.Navy
        Me.chkPermitirVendaFracionada.Image = Nothing
        Me.chkPermitirVendaFracionada.Location = New System.Drawing.Point(8, 168)
        Me.chkPermitirVendaFracionada.Name = "chkPermitirVendaFracionada"
        Me.chkPermitirVendaFracionada.Size = New System.Drawing.Size(152, 24)
        Me.chkPermitirVendaFracionada.TabIndex = 5
        Me.chkPermitirVendaFracionada.Text = "Permitir Venda Fracionada"
        '
        'chkAuditoria
        '
        Me.chkAuditoria.BackColor = System.Drawing.Color.Transparent
        Me.chkAuditoria.ForeColor = System.Drawing.Color.Navy
        Me.chkAuditoria.Image = Nothing
        Me.chkAuditoria.Location = New System.Drawing.Point(8, 288)
        Me.chkAuditoria.Name = "chkAuditoria"
        Me.chkAuditoria.Size = New System.Drawing.Size(120, 24)
        Me.chkAuditoria.TabIndex = 11
        Me.chkAuditoria.Text = "Imprimir Auditoria"
        '
        'chkCobrarConsumacao
        '
        Me.chkCobrarConsumacao.BackColor = System.Drawing.Color.Transparent
        Me.chkCobrarConsumacao.Checked = True
        Me.chkCobrarConsumacao.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCobrarConsumacao.ForeColor = System.Drawing.Color.Navy
        Me.chkCobrarConsumacao.Image = Nothing
        Me.chkCobrarConsumacao.Location = New System.Drawing.Point(128, 312)
        Me.chkCobrarConsumacao.Name = "chkCobrarConsumacao"
        Me.chkCobrarConsumacao.Size = New System.Drawing.Size(123, 24)
        Me.chkCobrarConsumacao.TabIndex = 14
        Me.chkCobrarConsumacao.Text = "Cobrar Consumação"
        '
        'chkCobrarServico
        '
        Me.chkCobrarServico.BackColor = System.Drawing.Color.Transparent
        Me.chkCobrarServico.Checked = True
        Me.chkCobrarServico.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCobrarServico.ForeColor = System.Drawing.Color.Navy
        Me.chkCobrarServico.Image = Nothing
        Me.chkCobrarServico.Location = New System.Drawing.Point(8, 312)
        Me.chkCobrarServico.Name = "chkCobrarServico"
        Me.chkCobrarServico.TabIndex = 13
        Me.chkCobrarServico.Text = "Cobrar Serviço"
        '
        'txtCreditosPromoter
        '
        Me.txtCreditosPromoter.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCreditosPromoter.BackColor = System.Drawing.Color.White
        Me.txtCreditosPromoter.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCreditosPromoter.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCreditosPromoter.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCreditosPromoter.ForeColor = System.Drawing.Color.Navy
        Me.txtCreditosPromoter.Formatacao = Controles.TextoNumerico.TipoFormatacao.Porcento
        Me.txtCreditosPromoter.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCreditosPromoter.Location = New System.Drawing.Point(160, 144)
        Me.txtCreditosPromoter.MaxLength = 10
        Me.txtCreditosPromoter.Name = "txtCreditosPromoter"
        Me.txtCreditosPromoter.Size = New System.Drawing.Size(80, 20)
        Me.txtCreditosPromoter.TabIndex = 4
        Me.txtCreditosPromoter.Text = "2,50"
        '
        'lblCreditosPromoter
        '
        Me.lblCreditosPromoter.BackColor = System.Drawing.Color.Transparent
        Me.lblCreditosPromoter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditosPromoter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCreditosPromoter.Location = New System.Drawing.Point(8, 146)
        Me.lblCreditosPromoter.Name = "lblCreditosPromoter"
        Me.lblCreditosPromoter.Size = New System.Drawing.Size(122, 16)
        Me.lblCreditosPromoter.TabIndex = 26
        Me.lblCreditosPromoter.Text = "Créditos Promoter (R$)"
        '
        'txtPontosFidelidade
        '
        Me.txtPontosFidelidade.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontosFidelidade.BackColor = System.Drawing.Color.White
        Me.txtPontosFidelidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPontosFidelidade.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontosFidelidade.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtPontosFidelidade.ForeColor = System.Drawing.Color.Navy
        Me.txtPontosFidelidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Porcento
        Me.txtPontosFidelidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPontosFidelidade.Location = New System.Drawing.Point(160, 88)
        Me.txtPontosFidelidade.MaxLength = 10
        Me.txtPontosFidelidade.Name = "txtPontosFidelidade"
        Me.txtPontosFidelidade.Size = New System.Drawing.Size(80, 20)
        Me.txtPontosFidelidade.TabIndex = 2
        Me.txtPontosFidelidade.Text = "10,00"
        '
        'txtTeclaTerminal
        '
        Me.txtTeclaTerminal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTeclaTerminal.BackColor = System.Drawing.Color.White
        Me.txtTeclaTerminal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTeclaTerminal.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTeclaTerminal.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtTeclaTerminal.ForeColor = System.Drawing.Color.Navy
        Me.txtTeclaTerminal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtTeclaTerminal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTeclaTerminal.Location = New System.Drawing.Point(192, 60)
        Me.txtTeclaTerminal.MaxLength = 1
        Me.txtTeclaTerminal.Name = "txtTeclaTerminal"
        Me.txtTeclaTerminal.Size = New System.Drawing.Size(48, 20)
        Me.txtTeclaTerminal.TabIndex = 1
        Me.txtTeclaTerminal.Text = "C"
        Me.txtTeclaTerminal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtQuantidadeMaximaVenda
        '
        Me.txtQuantidadeMaximaVenda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeMaximaVenda.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeMaximaVenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtQuantidadeMaximaVenda.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeMaximaVenda.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtQuantidadeMaximaVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeMaximaVenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtQuantidadeMaximaVenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQuantidadeMaximaVenda.Location = New System.Drawing.Point(160, 32)
        Me.txtQuantidadeMaximaVenda.MaxLength = 10
        Me.txtQuantidadeMaximaVenda.Name = "txtQuantidadeMaximaVenda"
        Me.txtQuantidadeMaximaVenda.Size = New System.Drawing.Size(80, 20)
        Me.txtQuantidadeMaximaVenda.TabIndex = 0
        Me.txtQuantidadeMaximaVenda.Text = "10"
        '
        'lblQtdeMaxima
        '
        Me.lblQtdeMaxima.BackColor = System.Drawing.Color.Transparent
        Me.lblQtdeMaxima.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdeMaxima.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblQtdeMaxima.Location = New System.Drawing.Point(6, 34)
        Me.lblQtdeMaxima.Name = "lblQtdeMaxima"
        Me.lblQtdeMaxima.Size = New System.Drawing.Size(130, 16)
        Me.lblQtdeMaxima.TabIndex = 18
        Me.lblQtdeMaxima.Text = "Qtde. Máxima de Venda"
        '
        'lblTeclaTerminal
        '
        Me.lblTeclaTerminal.BackColor = System.Drawing.Color.Transparent
        Me.lblTeclaTerminal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeclaTerminal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTeclaTerminal.Location = New System.Drawing.Point(6, 62)
        Me.lblTeclaTerminal.Name = "lblTeclaTerminal"
        Me.lblTeclaTerminal.Size = New System.Drawing.Size(138, 16)
        Me.lblTeclaTerminal.TabIndex = 19
        Me.lblTeclaTerminal.Text = "Tecla Micro Terminal"
        '
        'lblPontosFidelidade
        '
        Me.lblPontosFidelidade.BackColor = System.Drawing.Color.Transparent
        Me.lblPontosFidelidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPontosFidelidade.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPontosFidelidade.Location = New System.Drawing.Point(6, 90)
        Me.lblPontosFidelidade.Name = "lblPontosFidelidade"
        Me.lblPontosFidelidade.Size = New System.Drawing.Size(130, 16)
        Me.lblPontosFidelidade.TabIndex = 20
        Me.lblPontosFidelidade.Text = "Pontos de Fidelidade"
        '
        'chkExigeObservacao
        '
        Me.chkExigeObservacao.BackColor = System.Drawing.Color.Transparent
        Me.chkExigeObservacao.ForeColor = System.Drawing.Color.Navy
        Me.chkExigeObservacao.Image = Nothing
        Me.chkExigeObservacao.Location = New System.Drawing.Point(128, 288)
        Me.chkExigeObservacao.Name = "chkExigeObservacao"
        Me.chkExigeObservacao.Size = New System.Drawing.Size(112, 24)
        Me.chkExigeObservacao.TabIndex = 12
        Me.chkExigeObservacao.Text = "Exige Observação"
        '
        'chkMenorIdade
        '
        Me.chkMenorIdade.BackColor = System.Drawing.Color.Transparent
        Me.chkMenorIdade.Checked = True
        Me.chkMenorIdade.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMenorIdade.ForeColor = System.Drawing.Color.Navy
        Me.chkMenorIdade.Image = Nothing
        Me.chkMenorIdade.Location = New System.Drawing.Point(8, 264)
        Me.chkMenorIdade.Name = "chkMenorIdade"
        Me.chkMenorIdade.TabIndex = 9
        Me.chkMenorIdade.Text = "Menor de Idade"
        '
        'OutlookPanelEstoque
        '
        Me.OutlookPanelEstoque.Collapsed = False
        Me.OutlookPanelEstoque.Controls.Add(Me.txtQuantidadeEncomendada)
        Me.OutlookPanelEstoque.Controls.Add(Me.txtDataUltimaCompra)
        Me.OutlookPanelEstoque.Controls.Add(Me.txtQuantidadeEstoque)
        Me.OutlookPanelEstoque.Controls.Add(Me.txtQuantidadeMinima)
        Me.OutlookPanelEstoque.Controls.Add(Me.lblQtdeEncomendada)
        Me.OutlookPanelEstoque.Controls.Add(Me.lblUltimaCompra)
        Me.OutlookPanelEstoque.Controls.Add(Me.lblQtdeMinimaEstoque)
        Me.OutlookPanelEstoque.Controls.Add(Me.txtUnidadeCompra)
        Me.OutlookPanelEstoque.Controls.Add(Me.txtUnidadeVenda)
        Me.OutlookPanelEstoque.Controls.Add(Me.txtFator)
        Me.OutlookPanelEstoque.Controls.Add(Me.txtEstoque)
        Me.OutlookPanelEstoque.Controls.Add(Me.lblEstoque)
        Me.OutlookPanelEstoque.Controls.Add(Me.lbUnSaida)
        Me.OutlookPanelEstoque.Controls.Add(Me.lblFator)
        Me.OutlookPanelEstoque.Controls.Add(Me.lblQtde)
        Me.OutlookPanelEstoque.Controls.Add(Me.lblUnCompra)
        Me.OutlookPanelEstoque.Controls.Add(Me.Label18)
        Me.OutlookPanelEstoque.Controls.Add(Me.txtPeriodicidadeInventario)
        Me.OutlookPanelEstoque.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelEstoque.Location = New System.Drawing.Point(0, 22)
        Me.OutlookPanelEstoque.Name = "OutlookPanelEstoque"
        Me.OutlookPanelEstoque.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelEstoque.TabIndex = 1
        Me.OutlookPanelEstoque.Text = "Estoque"
        '
        'txtQuantidadeEncomendada
        '
        Me.txtQuantidadeEncomendada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeEncomendada.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeEncomendada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtQuantidadeEncomendada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeEncomendada.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtQuantidadeEncomendada.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeEncomendada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Porcento
        Me.txtQuantidadeEncomendada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQuantidadeEncomendada.Location = New System.Drawing.Point(176, 170)
        Me.txtQuantidadeEncomendada.MaxLength = 10
        Me.txtQuantidadeEncomendada.Name = "txtQuantidadeEncomendada"
        Me.txtQuantidadeEncomendada.ReadOnly = True
        Me.txtQuantidadeEncomendada.Size = New System.Drawing.Size(64, 20)
        Me.txtQuantidadeEncomendada.TabIndex = 7
        Me.txtQuantidadeEncomendada.Text = "30"
        '
        'txtDataUltimaCompra
        '
        Me.txtDataUltimaCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataUltimaCompra.BackColor = System.Drawing.Color.White
        Me.txtDataUltimaCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDataUltimaCompra.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataUltimaCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDataUltimaCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtDataUltimaCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataUltimaCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtDataUltimaCompra.Location = New System.Drawing.Point(176, 142)
        Me.txtDataUltimaCompra.MaxLength = 10
        Me.txtDataUltimaCompra.Name = "txtDataUltimaCompra"
        Me.txtDataUltimaCompra.ReadOnly = True
        Me.txtDataUltimaCompra.Size = New System.Drawing.Size(64, 20)
        Me.txtDataUltimaCompra.TabIndex = 6
        Me.txtDataUltimaCompra.Text = "10/10/2005"
        '
        'txtQuantidadeEstoque
        '
        Me.txtQuantidadeEstoque.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeEstoque.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeEstoque.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtQuantidadeEstoque.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeEstoque.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtQuantidadeEstoque.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeEstoque.Formatacao = Controles.TextoNumerico.TipoFormatacao.Porcento
        Me.txtQuantidadeEstoque.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQuantidadeEstoque.Location = New System.Drawing.Point(56, 85)
        Me.txtQuantidadeEstoque.MaxLength = 15
        Me.txtQuantidadeEstoque.Name = "txtQuantidadeEstoque"
        Me.txtQuantidadeEstoque.ReadOnly = True
        Me.txtQuantidadeEstoque.Size = New System.Drawing.Size(59, 20)
        Me.txtQuantidadeEstoque.TabIndex = 3
        Me.txtQuantidadeEstoque.TabStop = False
        Me.txtQuantidadeEstoque.Text = "4"
        '
        'txtQuantidadeMinima
        '
        Me.txtQuantidadeMinima.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeMinima.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeMinima.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtQuantidadeMinima.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQuantidadeMinima.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtQuantidadeMinima.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeMinima.Formatacao = Controles.TextoNumerico.TipoFormatacao.Porcento
        Me.txtQuantidadeMinima.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQuantidadeMinima.Location = New System.Drawing.Point(176, 114)
        Me.txtQuantidadeMinima.MaxLength = 10
        Me.txtQuantidadeMinima.Name = "txtQuantidadeMinima"
        Me.txtQuantidadeMinima.Size = New System.Drawing.Size(64, 20)
        Me.txtQuantidadeMinima.TabIndex = 5
        Me.txtQuantidadeMinima.Text = "2"
        '
        'lblQtdeEncomendada
        '
        Me.lblQtdeEncomendada.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblQtdeEncomendada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdeEncomendada.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblQtdeEncomendada.Location = New System.Drawing.Point(6, 174)
        Me.lblQtdeEncomendada.Name = "lblQtdeEncomendada"
        Me.lblQtdeEncomendada.Size = New System.Drawing.Size(146, 16)
        Me.lblQtdeEncomendada.TabIndex = 27
        Me.lblQtdeEncomendada.Text = "Quantidade Encomendada"
        '
        'lblUltimaCompra
        '
        Me.lblUltimaCompra.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUltimaCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimaCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUltimaCompra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUltimaCompra.Location = New System.Drawing.Point(6, 145)
        Me.lblUltimaCompra.Name = "lblUltimaCompra"
        Me.lblUltimaCompra.Size = New System.Drawing.Size(146, 16)
        Me.lblUltimaCompra.TabIndex = 25
        Me.lblUltimaCompra.Text = "Data Última Compra"
        '
        'lblQtdeMinimaEstoque
        '
        Me.lblQtdeMinimaEstoque.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblQtdeMinimaEstoque.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdeMinimaEstoque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtdeMinimaEstoque.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblQtdeMinimaEstoque.Location = New System.Drawing.Point(6, 116)
        Me.lblQtdeMinimaEstoque.Name = "lblQtdeMinimaEstoque"
        Me.lblQtdeMinimaEstoque.Size = New System.Drawing.Size(170, 16)
        Me.lblQtdeMinimaEstoque.TabIndex = 21
        Me.lblQtdeMinimaEstoque.Text = "Quantidade Mínima em Estoque"
        '
        'txtUnidadeCompra
        '
        Me.txtUnidadeCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
    End Sub

#End Region

End Class
