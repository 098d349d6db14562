Partial Public Class FRM_Cadastro_Produtos_Servicos

    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.OutlookPanelGeral.Controls.Add(Me.txtQuantidadeMaximaVenda)
        Me.OutlookPanelGeral.Controls.Add(Me.lblQtdeMaxima)
        Me.OutlookPanelGeral.Controls.Add(Me.lblTeclaTerminal)
        Me.OutlookPanelGeral.Controls.Add(Me.lblPontosFidelidade)
        Me.OutlookPanelGeral.Controls.Add(Me.chkExigeObservacao)
        Me.OutlookPanelGeral.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelGeral.Location = New System.Drawing.Point(0, 44)
        Me.OutlookPanelGeral.Name = "OutlookPanelGeral"
        Me.OutlookPanelGeral.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelGeral.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelGeral.TabIndex = 2
        Me.OutlookPanelGeral.Text = "Geral"
        '
        'chkNaoVendavel
        '
        Me.chkNaoVendavel.BackColor = System.Drawing.Color.Transparent
        Me.chkNaoVendavel.ForeColor = System.Drawing.Color.Navy
        Me.chkNaoVendavel.Image = Nothing
        Me.chkNaoVendavel.Location = New System.Drawing.Point(128, 288)
        Me.chkNaoVendavel.Name = "chkNaoVendavel"
        Me.chkNaoVendavel.Size = New System.Drawing.Size(104, 24)
        Me.chkNaoVendavel.TabIndex = 11
        Me.chkNaoVendavel.Text = "Não Vendável"
        Me.chkNaoVendavel.UseVisualStyleBackColor = False
        '
        'chkMenorIdade
        '
        Me.chkMenorIdade.BackColor = System.Drawing.Color.Transparent
        Me.chkMenorIdade.Checked = True
        Me.chkMenorIdade.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMenorIdade.ForeColor = System.Drawing.Color.Navy
        Me.chkMenorIdade.Image = Nothing
        Me.chkMenorIdade.Location = New System.Drawing.Point(8, 288)
        Me.chkMenorIdade.Name = "chkMenorIdade"
        Me.chkMenorIdade.Size = New System.Drawing.Size(208, 24)
        Me.chkMenorIdade.TabIndex = 10
        Me.chkMenorIdade.Text = "Menor de Idade"
        Me.chkMenorIdade.UseVisualStyleBackColor = False
        '
        'chkPermitirIdentificacao
        '
        Me.chkPermitirIdentificacao.BackColor = System.Drawing.Color.Transparent
        Me.chkPermitirIdentificacao.ForeColor = System.Drawing.Color.Navy
        Me.chkPermitirIdentificacao.Image = Nothing
        Me.chkPermitirIdentificacao.Location = New System.Drawing.Point(8, 264)
        Me.chkPermitirIdentificacao.Name = "chkPermitirIdentificacao"
        Me.chkPermitirIdentificacao.Size = New System.Drawing.Size(208, 24)
        Me.chkPermitirIdentificacao.TabIndex = 9
        Me.chkPermitirIdentificacao.Text = "Permitir Controle de Identificação"
        Me.chkPermitirIdentificacao.UseVisualStyleBackColor = False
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
        Me.chkContabilizarTicketMedio.UseVisualStyleBackColor = False
        '
        'chkImprimirMonitor
        '
        Me.chkImprimirMonitor.BackColor = System.Drawing.Color.Transparent
        Me.chkImprimirMonitor.Checked = True
        Me.chkImprimirMonitor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkImprimirMonitor.ForeColor = System.Drawing.Color.Navy
        Me.chkImprimirMonitor.Image = Nothing
        Me.chkImprimirMonitor.Location = New System.Drawing.Point(128, 358)
        Me.chkImprimirMonitor.Name = "chkImprimirMonitor"
        Me.chkImprimirMonitor.Size = New System.Drawing.Size(105, 24)
        Me.chkImprimirMonitor.TabIndex = 17
        Me.chkImprimirMonitor.Text = "Imprimir Monitor"
        Me.chkImprimirMonitor.UseVisualStyleBackColor = False
        '
        'chkBloquearPreco
        '
        Me.chkBloquearPreco.BackColor = System.Drawing.Color.Transparent
        Me.chkBloquearPreco.Checked = True
        Me.chkBloquearPreco.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBloquearPreco.ForeColor = System.Drawing.Color.Navy
        Me.chkBloquearPreco.Image = Nothing
        Me.chkBloquearPreco.Location = New System.Drawing.Point(8, 358)
        Me.chkBloquearPreco.Name = "chkBloquearPreco"
        Me.chkBloquearPreco.Size = New System.Drawing.Size(96, 24)
        Me.chkBloquearPreco.TabIndex = 16
        Me.chkBloquearPreco.Text = "Bloquear Preço"
        Me.chkBloquearPreco.UseVisualStyleBackColor = False
        '
        'txtPontoDesconto
        '
        Me.txtPontoDesconto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontoDesconto.BackColor = System.Drawing.Color.White
        Me.txtPontoDesconto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtPontoDesconto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontoDesconto.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtPontoDesconto.ForeColor = System.Drawing.Color.Navy
        Me.txtPontoDesconto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3
        Me.txtPontoDesconto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPontoDesconto.Location = New System.Drawing.Point(160, 116)
        Me.txtPontoDesconto.MaxLength = 10
        Me.txtPontoDesconto.MostrarMensagem = True
        Me.txtPontoDesconto.Name = "txtPontoDesconto"
        Me.txtPontoDesconto.Size = New System.Drawing.Size(80, 21)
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
        Me.chkInventario.UseVisualStyleBackColor = False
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
        Me.chkNaoEstoqueOnLine.UseVisualStyleBackColor = False
        '
        'chkImprimir_Ticket_1a1
        '
        Me.chkImprimir_Ticket_1a1.BackColor = System.Drawing.Color.Transparent
        Me.chkImprimir_Ticket_1a1.Checked = True
        Me.chkImprimir_Ticket_1a1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkImprimir_Ticket_1a1.ForeColor = System.Drawing.Color.Navy
        Me.chkImprimir_Ticket_1a1.Image = Nothing
        Me.chkImprimir_Ticket_1a1.Location = New System.Drawing.Point(128, 382)
        Me.chkImprimir_Ticket_1a1.Name = "chkImprimir_Ticket_1a1"
        Me.chkImprimir_Ticket_1a1.Size = New System.Drawing.Size(128, 24)
        Me.chkImprimir_Ticket_1a1.TabIndex = 19
        Me.chkImprimir_Ticket_1a1.Text = "Imprimir Ticket 1 a 1"
        Me.chkImprimir_Ticket_1a1.UseVisualStyleBackColor = False
        '
        'chkImprimir_Boqueta
        '
        Me.chkImprimir_Boqueta.BackColor = System.Drawing.Color.Transparent
        Me.chkImprimir_Boqueta.Checked = True
        Me.chkImprimir_Boqueta.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkImprimir_Boqueta.ForeColor = System.Drawing.Color.Navy
        Me.chkImprimir_Boqueta.Image = Nothing
        Me.chkImprimir_Boqueta.Location = New System.Drawing.Point(8, 382)
        Me.chkImprimir_Boqueta.Name = "chkImprimir_Boqueta"
        Me.chkImprimir_Boqueta.Size = New System.Drawing.Size(112, 24)
        Me.chkImprimir_Boqueta.TabIndex = 18
        Me.chkImprimir_Boqueta.Text = "Imprimir Boqueta"
        Me.chkImprimir_Boqueta.UseVisualStyleBackColor = False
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
        Me.chkPermitirVendaFracionada.UseVisualStyleBackColor = False
        '
        'chkAuditoria
        '
        Me.chkAuditoria.BackColor = System.Drawing.Color.Transparent
        Me.chkAuditoria.ForeColor = System.Drawing.Color.Navy
        Me.chkAuditoria.Image = Nothing
        Me.chkAuditoria.Location = New System.Drawing.Point(8, 310)
        Me.chkAuditoria.Name = "chkAuditoria"
        Me.chkAuditoria.Size = New System.Drawing.Size(120, 24)
        Me.chkAuditoria.TabIndex = 12
        Me.chkAuditoria.Text = "Imprimir Auditoria"
        Me.chkAuditoria.UseVisualStyleBackColor = False
        '
        'chkCobrarConsumacao
        '
        Me.chkCobrarConsumacao.BackColor = System.Drawing.Color.Transparent
        Me.chkCobrarConsumacao.Checked = True
        Me.chkCobrarConsumacao.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCobrarConsumacao.ForeColor = System.Drawing.Color.Navy
        Me.chkCobrarConsumacao.Image = Nothing
        Me.chkCobrarConsumacao.Location = New System.Drawing.Point(128, 334)
        Me.chkCobrarConsumacao.Name = "chkCobrarConsumacao"
        Me.chkCobrarConsumacao.Size = New System.Drawing.Size(123, 24)
        Me.chkCobrarConsumacao.TabIndex = 15
        Me.chkCobrarConsumacao.Text = "Cobrar Consumação"
        Me.chkCobrarConsumacao.UseVisualStyleBackColor = False
        '
        'chkCobrarServico
        '
        Me.chkCobrarServico.BackColor = System.Drawing.Color.Transparent
        Me.chkCobrarServico.Checked = True
        Me.chkCobrarServico.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCobrarServico.ForeColor = System.Drawing.Color.Navy
        Me.chkCobrarServico.Image = Nothing
        Me.chkCobrarServico.Location = New System.Drawing.Point(8, 334)
        Me.chkCobrarServico.Name = "chkCobrarServico"
        Me.chkCobrarServico.Size = New System.Drawing.Size(104, 24)
        Me.chkCobrarServico.TabIndex = 14
        Me.chkCobrarServico.Text = "Cobrar Serviço"
        Me.chkCobrarServico.UseVisualStyleBackColor = False
        '
        'txtCreditosPromoter
        '
        Me.txtCreditosPromoter.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCreditosPromoter.BackColor = System.Drawing.Color.White
        Me.txtCreditosPromoter.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtCreditosPromoter.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCreditosPromoter.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCreditosPromoter.ForeColor = System.Drawing.Color.Navy
        Me.txtCreditosPromoter.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3
        Me.txtCreditosPromoter.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCreditosPromoter.Location = New System.Drawing.Point(160, 144)
        Me.txtCreditosPromoter.MaxLength = 10
        Me.txtCreditosPromoter.MostrarMensagem = True
        Me.txtCreditosPromoter.Name = "txtCreditosPromoter"
        Me.txtCreditosPromoter.Size = New System.Drawing.Size(80, 21)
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
        Me.txtPontosFidelidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtPontosFidelidade.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPontosFidelidade.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtPontosFidelidade.ForeColor = System.Drawing.Color.Navy
        Me.txtPontosFidelidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3
        Me.txtPontosFidelidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPontosFidelidade.Location = New System.Drawing.Point(160, 88)
        Me.txtPontosFidelidade.MaxLength = 10
        Me.txtPontosFidelidade.MostrarMensagem = True
        Me.txtPontosFidelidade.Name = "txtPontosFidelidade"
        Me.txtPontosFidelidade.Size = New System.Drawing.Size(80, 21)
        Me.txtPontosFidelidade.TabIndex = 2
        Me.txtPontosFidelidade.Text = "10,00"
        '
        'txtTeclaTerminal
        '
        Me.txtTeclaTerminal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTeclaTerminal.BackColor = System.Drawing.Color.White
        Me.txtTeclaTerminal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtTeclaTerminal.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTeclaTerminal.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtTeclaTerminal.ForeColor = System.Drawing.Color.Navy
        Me.txtTeclaTerminal.Formatacao = Controles.TextoNumerico.TipoFormatacao.String
        Me.txtTeclaTerminal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtTeclaTerminal.Location = New System.Drawing.Point(192, 60)
        Me.txtTeclaTerminal.MaxLength = 1
        Me.txtTeclaTerminal.MostrarMensagem = True
        Me.txtTeclaTerminal.Name = "txtTeclaTerminal"
        Me.txtTeclaTerminal.Size = New System.Drawing.Size(48, 21)
        Me.txtTeclaTerminal.TabIndex = 1
        Me.txtTeclaTerminal.Text = "C"
        Me.txtTeclaTerminal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtQuantidadeMaximaVenda
        '
        Me.txtQuantidadeMaximaVenda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeMaximaVenda.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeMaximaVenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtQuantidadeMaximaVenda.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeMaximaVenda.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtQuantidadeMaximaVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeMaximaVenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtQuantidadeMaximaVenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQuantidadeMaximaVenda.Location = New System.Drawing.Point(160, 32)
        Me.txtQuantidadeMaximaVenda.MaxLength = 10
        Me.txtQuantidadeMaximaVenda.MostrarMensagem = True
        Me.txtQuantidadeMaximaVenda.Name = "txtQuantidadeMaximaVenda"
        Me.txtQuantidadeMaximaVenda.Size = New System.Drawing.Size(80, 21)
        Me.txtQuantidadeMaximaVenda.TabIndex = 0
        Me.txtQuantidadeMaximaVenda.Text = "10"
        '
        'lblQtdeMaxima
        '
        Me.lblQtdeMaxima.BackColor = System.Drawing.Color.Transparent
        Me.lblQtdeMaxima.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdeMaxima.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblQtdeMaxima.Location = New System.Drawing.Point(6, 24)
        Me.lblQtdeMaxima.Name = "lblQtdeMaxima"
        Me.lblQtdeMaxima.Size = New System.Drawing.Size(130, 32)
        Me.lblQtdeMaxima.TabIndex = 18
        Me.lblQtdeMaxima.Text = "Qtde. Máxima de Venda por Lançamento"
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
        Me.chkExigeObservacao.Location = New System.Drawing.Point(128, 310)
        Me.chkExigeObservacao.Name = "chkExigeObservacao"
        Me.chkExigeObservacao.Size = New System.Drawing.Size(112, 24)
        Me.chkExigeObservacao.TabIndex = 13
        Me.chkExigeObservacao.Text = "Exige Observação"
        Me.chkExigeObservacao.UseVisualStyleBackColor = False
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
        Me.OutlookPanelEstoque.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelEstoque.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelEstoque.TabIndex = 1
        Me.OutlookPanelEstoque.Text = "Estoque"
        '
        'txtQuantidadeEncomendada
        '
        Me.txtQuantidadeEncomendada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeEncomendada.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeEncomendada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtQuantidadeEncomendada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeEncomendada.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtQuantidadeEncomendada.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeEncomendada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3
        Me.txtQuantidadeEncomendada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQuantidadeEncomendada.Location = New System.Drawing.Point(176, 170)
        Me.txtQuantidadeEncomendada.MaxLength = 10
        Me.txtQuantidadeEncomendada.MostrarMensagem = True
        Me.txtQuantidadeEncomendada.Name = "txtQuantidadeEncomendada"
        Me.txtQuantidadeEncomendada.ReadOnly = True
        Me.txtQuantidadeEncomendada.Size = New System.Drawing.Size(64, 21)
        Me.txtQuantidadeEncomendada.TabIndex = 7
        Me.txtQuantidadeEncomendada.Text = "30"
        '
        'txtDataUltimaCompra
        '
        Me.txtDataUltimaCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataUltimaCompra.BackColor = System.Drawing.Color.White
        Me.txtDataUltimaCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtDataUltimaCompra.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataUltimaCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDataUltimaCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtDataUltimaCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataUltimaCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtDataUltimaCompra.Location = New System.Drawing.Point(176, 142)
        Me.txtDataUltimaCompra.MaxLength = 10
        Me.txtDataUltimaCompra.MostrarMensagem = True
        Me.txtDataUltimaCompra.Name = "txtDataUltimaCompra"
        Me.txtDataUltimaCompra.ReadOnly = True
        Me.txtDataUltimaCompra.Size = New System.Drawing.Size(64, 21)
        Me.txtDataUltimaCompra.TabIndex = 6
        Me.txtDataUltimaCompra.Text = "10/10/2005"
        '
        'txtQuantidadeEstoque
        '
        Me.txtQuantidadeEstoque.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeEstoque.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeEstoque.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtQuantidadeEstoque.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeEstoque.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtQuantidadeEstoque.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeEstoque.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3
        Me.txtQuantidadeEstoque.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQuantidadeEstoque.Location = New System.Drawing.Point(56, 85)
        Me.txtQuantidadeEstoque.MaxLength = 15
        Me.txtQuantidadeEstoque.MostrarMensagem = True
        Me.txtQuantidadeEstoque.Name = "txtQuantidadeEstoque"
        Me.txtQuantidadeEstoque.ReadOnly = True
        Me.txtQuantidadeEstoque.Size = New System.Drawing.Size(59, 21)
        Me.txtQuantidadeEstoque.TabIndex = 3
        Me.txtQuantidadeEstoque.Text = "4"
        '
        'txtQuantidadeMinima
        '
        Me.txtQuantidadeMinima.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeMinima.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeMinima.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtQuantidadeMinima.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQuantidadeMinima.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtQuantidadeMinima.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeMinima.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3
        Me.txtQuantidadeMinima.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtQuantidadeMinima.Location = New System.Drawing.Point(176, 114)
        Me.txtQuantidadeMinima.MaxLength = 10
        Me.txtQuantidadeMinima.MostrarMensagem = True
        Me.txtQuantidadeMinima.Name = "txtQuantidadeMinima"
        Me.txtQuantidadeMinima.Size = New System.Drawing.Size(64, 21)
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
        Me.txtUnidadeCompra.BackColor = System.Drawing.Color.White
        Me.txtUnidadeCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtUnidadeCompra.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtUnidadeCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.String
        Me.txtUnidadeCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUnidadeCompra.Location = New System.Drawing.Point(200, 85)
        Me.txtUnidadeCompra.MaxLength = 4
        Me.txtUnidadeCompra.MostrarMensagem = True
        Me.txtUnidadeCompra.Name = "txtUnidadeCompra"
        Me.txtUnidadeCompra.ReadOnly = True
        Me.txtUnidadeCompra.Size = New System.Drawing.Size(40, 21)
        Me.txtUnidadeCompra.TabIndex = 4
        Me.txtUnidadeCompra.Text = "CX"
        '
        'txtUnidadeVenda
        '
        Me.txtUnidadeVenda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeVenda.BackColor = System.Drawing.Color.White
        Me.txtUnidadeVenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtUnidadeVenda.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeVenda.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtUnidadeVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeVenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.String
        Me.txtUnidadeVenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUnidadeVenda.Location = New System.Drawing.Point(200, 27)
        Me.txtUnidadeVenda.MaxLength = 4
        Me.txtUnidadeVenda.MostrarMensagem = True
        Me.txtUnidadeVenda.Name = "txtUnidadeVenda"
        Me.txtUnidadeVenda.ReadOnly = True
        Me.txtUnidadeVenda.Size = New System.Drawing.Size(40, 21)
        Me.txtUnidadeVenda.TabIndex = 1
        Me.txtUnidadeVenda.Text = "UN"
        '
        'txtFator
        '
        Me.txtFator.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.BackColor = System.Drawing.Color.White
        Me.txtFator.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtFator.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtFator.ForeColor = System.Drawing.Color.Navy
        Me.txtFator.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3
        Me.txtFator.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtFator.Location = New System.Drawing.Point(200, 56)
        Me.txtFator.MaxLength = 10
        Me.txtFator.MostrarMensagem = True
        Me.txtFator.Name = "txtFator"
        Me.txtFator.Size = New System.Drawing.Size(40, 21)
        Me.txtFator.TabIndex = 2
        Me.txtFator.Text = "12"
        '
        'txtEstoque
        '
        Me.txtEstoque.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEstoque.BackColor = System.Drawing.Color.White
        Me.txtEstoque.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtEstoque.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEstoque.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtEstoque.ForeColor = System.Drawing.Color.Navy
        Me.txtEstoque.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal3
        Me.txtEstoque.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtEstoque.Location = New System.Drawing.Point(56, 27)
        Me.txtEstoque.MaxLength = 15
        Me.txtEstoque.MostrarMensagem = True
        Me.txtEstoque.Name = "txtEstoque"
        Me.txtEstoque.ReadOnly = True
        Me.txtEstoque.Size = New System.Drawing.Size(59, 21)
        Me.txtEstoque.TabIndex = 0
        Me.txtEstoque.Text = "48"
        '
        'lblEstoque
        '
        Me.lblEstoque.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblEstoque.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstoque.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEstoque.Location = New System.Drawing.Point(6, 29)
        Me.lblEstoque.Name = "lblEstoque"
        Me.lblEstoque.Size = New System.Drawing.Size(50, 16)
        Me.lblEstoque.TabIndex = 16
        Me.lblEstoque.Text = "Estoque"
        '
        'lbUnSaida
        '
        Me.lbUnSaida.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbUnSaida.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUnSaida.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbUnSaida.Location = New System.Drawing.Point(136, 29)
        Me.lbUnSaida.Name = "lbUnSaida"
        Me.lbUnSaida.Size = New System.Drawing.Size(64, 16)
        Me.lbUnSaida.TabIndex = 17
        Me.lbUnSaida.Text = "Un. Saída"
        '
        'lblFator
        '
        Me.lblFator.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblFator.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFator.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFator.Location = New System.Drawing.Point(160, 58)
        Me.lblFator.Name = "lblFator"
        Me.lblFator.Size = New System.Drawing.Size(48, 16)
        Me.lblFator.TabIndex = 18
        Me.lblFator.Text = "Fator"
        '
        'lblQtde
        '
        Me.lblQtde.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblQtde.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtde.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblQtde.Location = New System.Drawing.Point(6, 87)
        Me.lblQtde.Name = "lblQtde"
        Me.lblQtde.Size = New System.Drawing.Size(50, 16)
        Me.lblQtde.TabIndex = 19
        Me.lblQtde.Text = "Qtde."
        '
        'lblUnCompra
        '
        Me.lblUnCompra.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUnCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnCompra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUnCompra.Location = New System.Drawing.Point(128, 87)
        Me.lblUnCompra.Name = "lblUnCompra"
        Me.lblUnCompra.Size = New System.Drawing.Size(72, 16)
        Me.lblUnCompra.TabIndex = 20
        Me.lblUnCompra.Text = "Un. Compra"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(8, 200)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(146, 16)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "Periodicidade de Inventário"
        '
        'txtPeriodicidadeInventario
        '
        Me.txtPeriodicidadeInventario.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPeriodicidadeInventario.BackColor = System.Drawing.Color.White
        Me.txtPeriodicidadeInventario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Grade
        Me.txtPeriodicidadeInventario.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPeriodicidadeInventario.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtPeriodicidadeInventario.ForeColor = System.Drawing.Color.Navy
        Me.txtPeriodicidadeInventario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtPeriodicidadeInventario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtPeriodicidadeInventario.Location = New System.Drawing.Point(176, 200)
        Me.txtPeriodicidadeInventario.MaxLength = 3
        Me.txtPeriodicidadeInventario.MostrarMensagem = True
        Me.txtPeriodicidadeInventario.Name = "txtPeriodicidadeInventario"
        Me.txtPeriodicidadeInventario.Size = New System.Drawing.Size(64, 21)
        Me.txtPeriodicidadeInventario.TabIndex = 8
        Me.txtPeriodicidadeInventario.Text = "30"
        '
        'OutlookPanelProducao
        '
        Me.OutlookPanelProducao.Collapsed = False
        Me.OutlookPanelProducao.Controls.Add(Me.chkExibirHappyHour)
        Me.OutlookPanelProducao.Controls.Add(Me.chkExibiComoAdicional)
        Me.OutlookPanelProducao.Controls.Add(Me.chkProcessado)
        Me.OutlookPanelProducao.Controls.Add(Me.chkProdutoComposto)
        Me.OutlookPanelProducao.Controls.Add(Me.chkPesavel)
        Me.OutlookPanelProducao.Controls.Add(Me.chkNaoExibirCardapio)
        Me.OutlookPanelProducao.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelProducao.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelProducao.Name = "OutlookPanelProducao"
        Me.OutlookPanelProducao.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelProducao.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelProducao.TabIndex = 0
        Me.OutlookPanelProducao.Text = "Produção"
        '
        'chkExibirHappyHour
        '
        Me.chkExibirHappyHour.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkExibirHappyHour.ForeColor = System.Drawing.Color.Navy
        Me.chkExibirHappyHour.Image = Nothing
        Me.chkExibirHappyHour.Location = New System.Drawing.Point(8, 100)
        Me.chkExibirHappyHour.Name = "chkExibirHappyHour"
        Me.chkExibirHappyHour.Size = New System.Drawing.Size(153, 24)
        Me.chkExibirHappyHour.TabIndex = 5
        Me.chkExibirHappyHour.Text = "Exibir Como Happy Hour"
        Me.ToolTipController1.SetTitle(Me.chkExibirHappyHour, "Produto será exibido somente na tela de Happy Hour")
        Me.chkExibirHappyHour.UseVisualStyleBackColor = False
        '
        'chkExibiComoAdicional
        '
        Me.chkExibiComoAdicional.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkExibiComoAdicional.ForeColor = System.Drawing.Color.Navy
        Me.chkExibiComoAdicional.Image = Nothing
        Me.chkExibiComoAdicional.Location = New System.Drawing.Point(8, 74)
        Me.chkExibiComoAdicional.Name = "chkExibiComoAdicional"
        Me.chkExibiComoAdicional.Size = New System.Drawing.Size(136, 24)
        Me.chkExibiComoAdicional.TabIndex = 4
        Me.chkExibiComoAdicional.Text = "Exibir Como Adicional"
        Me.ToolTipController1.SetTitle(Me.chkExibiComoAdicional, "Produto será exibido somente na tela de adicional")
        Me.chkExibiComoAdicional.UseVisualStyleBackColor = False
        '
        'chkProcessado
        '
        Me.chkProcessado.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkProcessado.ForeColor = System.Drawing.Color.Navy
        Me.chkProcessado.Image = Nothing
        Me.chkProcessado.Location = New System.Drawing.Point(166, 49)
        Me.chkProcessado.Name = "chkProcessado"
        Me.chkProcessado.Size = New System.Drawing.Size(80, 24)
        Me.chkProcessado.TabIndex = 3
        Me.chkProcessado.Text = "Processado"
        Me.chkProcessado.UseVisualStyleBackColor = False
        '
        'chkProdutoComposto
        '
        Me.chkProdutoComposto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkProdutoComposto.ForeColor = System.Drawing.Color.Navy
        Me.chkProdutoComposto.Image = Nothing
        Me.chkProdutoComposto.Location = New System.Drawing.Point(8, 49)
        Me.chkProdutoComposto.Name = "chkProdutoComposto"
        Me.chkProdutoComposto.Size = New System.Drawing.Size(120, 24)
        Me.chkProdutoComposto.TabIndex = 2
        Me.chkProdutoComposto.Text = "Produto Composto"
        Me.chkProdutoComposto.UseVisualStyleBackColor = False
        '
        'chkPesavel
        '
        Me.chkPesavel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkPesavel.ForeColor = System.Drawing.Color.Navy
        Me.chkPesavel.Image = Nothing
        Me.chkPesavel.Location = New System.Drawing.Point(166, 24)
        Me.chkPesavel.Name = "chkPesavel"
        Me.chkPesavel.Size = New System.Drawing.Size(64, 24)
        Me.chkPesavel.TabIndex = 1
        Me.chkPesavel.Text = "Pesável"
        Me.chkPesavel.UseVisualStyleBackColor = False
        '
        'chkNaoExibirCardapio
        '
        Me.chkNaoExibirCardapio.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkNaoExibirCardapio.ForeColor = System.Drawing.Color.Navy
        Me.chkNaoExibirCardapio.Image = Nothing
        Me.chkNaoExibirCardapio.Location = New System.Drawing.Point(8, 24)
        Me.chkNaoExibirCardapio.Name = "chkNaoExibirCardapio"
    End Sub
End Class
