Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Me.chkMultiLojas_Importar_Tabela_Desconto.Location = New System.Drawing.Point(16, 72)
        Me.chkMultiLojas_Importar_Tabela_Desconto.Name = "chkMultiLojas_Importar_Tabela_Desconto"
        Me.chkMultiLojas_Importar_Tabela_Desconto.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Desconto.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Desconto.Properties.Caption = "Desconto"
        Me.chkMultiLojas_Importar_Tabela_Desconto.Size = New System.Drawing.Size(160, 19)
        Me.chkMultiLojas_Importar_Tabela_Desconto.TabIndex = 2
        Me.chkMultiLojas_Importar_Tabela_Desconto.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Comissao
        '
        Me.chkMultiLojas_Importar_Tabela_Comissao.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Comissao.Location = New System.Drawing.Point(16, 48)
        Me.chkMultiLojas_Importar_Tabela_Comissao.Name = "chkMultiLojas_Importar_Tabela_Comissao"
        Me.chkMultiLojas_Importar_Tabela_Comissao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Comissao.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Comissao.Properties.Caption = "Comissões"
        Me.chkMultiLojas_Importar_Tabela_Comissao.Size = New System.Drawing.Size(160, 19)
        Me.chkMultiLojas_Importar_Tabela_Comissao.TabIndex = 1
        Me.chkMultiLojas_Importar_Tabela_Comissao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Caixa
        '
        Me.chkMultiLojas_Importar_Tabela_Caixa.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Caixa.Location = New System.Drawing.Point(16, 24)
        Me.chkMultiLojas_Importar_Tabela_Caixa.Name = "chkMultiLojas_Importar_Tabela_Caixa"
        Me.chkMultiLojas_Importar_Tabela_Caixa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Caixa.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Caixa.Properties.Caption = "Caixa"
        Me.chkMultiLojas_Importar_Tabela_Caixa.Size = New System.Drawing.Size(72, 19)
        Me.chkMultiLojas_Importar_Tabela_Caixa.TabIndex = 0
        Me.chkMultiLojas_Importar_Tabela_Caixa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox25
        '
        Me.StiGroupBox25.Controls.Add(Me.chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio)
        Me.StiGroupBox25.Controls.Add(Me.chkMultiLojas_Nao_Importar_Codigo_Referencia)
        Me.StiGroupBox25.Controls.Add(Me.chkMultiLojas_Nao_Importar_Fornecedor)
        Me.StiGroupBox25.Controls.Add(Me.chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque)
        Me.StiGroupBox25.Controls.Add(Me.chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque)
        Me.StiGroupBox25.Controls.Add(Me.chkMultiLojas_Nao_Importar_Promocoes_Estoque)
        Me.StiGroupBox25.Controls.Add(Me.chkMultiLojas_Nao_Importar_Adicionais_Estoque)
        Me.StiGroupBox25.Controls.Add(Me.chkMultiLojas_Nao_Importar_Local_Impressao_Estoque)
        Me.StiGroupBox25.Controls.Add(Me.chkMultiLojas_Nao_Importar_Preco_Venda_Estoque)
        Me.StiGroupBox25.Controls.Add(Me.chkMultiLojas_Nao_Importar_Tributos_Estoque)
        Me.StiGroupBox25.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.StiGroupBox25.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox25.Location = New System.Drawing.Point(353, 122)
        Me.StiGroupBox25.Name = "StiGroupBox25"
        Me.StiGroupBox25.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox25.Size = New System.Drawing.Size(408, 152)
        Me.StiGroupBox25.TabIndex = 9
        Me.StiGroupBox25.TabStop = False
        Me.StiGroupBox25.Text = "Importação do Estoque"
        '
        'chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio
        '
        Me.chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio.EditValue = True
        Me.chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio.Location = New System.Drawing.Point(192, 120)
        Me.chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio.Name = "chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio"
        Me.chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio.Properties.Caption = "Não Importar [Não Exibir no Cardápio]"
        Me.chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio.Size = New System.Drawing.Size(224, 19)
        Me.chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio.TabIndex = 9
        Me.chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Nao_Importar_Codigo_Referencia
        '
        Me.chkMultiLojas_Nao_Importar_Codigo_Referencia.EditValue = True
        Me.chkMultiLojas_Nao_Importar_Codigo_Referencia.Location = New System.Drawing.Point(192, 96)
        Me.chkMultiLojas_Nao_Importar_Codigo_Referencia.Name = "chkMultiLojas_Nao_Importar_Codigo_Referencia"
        Me.chkMultiLojas_Nao_Importar_Codigo_Referencia.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Nao_Importar_Codigo_Referencia.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Nao_Importar_Codigo_Referencia.Properties.Caption = "Não Importar Código Referência"
        Me.chkMultiLojas_Nao_Importar_Codigo_Referencia.Size = New System.Drawing.Size(224, 19)
        Me.chkMultiLojas_Nao_Importar_Codigo_Referencia.TabIndex = 8
        Me.chkMultiLojas_Nao_Importar_Codigo_Referencia.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Nao_Importar_Fornecedor
        '
        Me.chkMultiLojas_Nao_Importar_Fornecedor.EditValue = True
        Me.chkMultiLojas_Nao_Importar_Fornecedor.Location = New System.Drawing.Point(192, 72)
        Me.chkMultiLojas_Nao_Importar_Fornecedor.Name = "chkMultiLojas_Nao_Importar_Fornecedor"
        Me.chkMultiLojas_Nao_Importar_Fornecedor.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Nao_Importar_Fornecedor.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Nao_Importar_Fornecedor.Properties.Caption = "Não Importar Fornecedor"
        Me.chkMultiLojas_Nao_Importar_Fornecedor.Size = New System.Drawing.Size(224, 19)
        Me.chkMultiLojas_Nao_Importar_Fornecedor.TabIndex = 7
        Me.chkMultiLojas_Nao_Importar_Fornecedor.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque
        '
        Me.chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque.EditValue = True
        Me.chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque.Location = New System.Drawing.Point(192, 48)
        Me.chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque.Name = "chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque"
        Me.chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque.Properties.Caption = "Não Importar Mais vendidos"
        Me.chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque.Size = New System.Drawing.Size(224, 19)
        Me.chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque.TabIndex = 6
        Me.chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque
        '
        Me.chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque.EditValue = True
        Me.chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque.Location = New System.Drawing.Point(192, 24)
        Me.chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque.Name = "chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque"
        Me.chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque.Properties.Caption = "Não Importar Ordenação Touch"
        Me.chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque.Size = New System.Drawing.Size(224, 19)
        Me.chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque.TabIndex = 5
        Me.chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Nao_Importar_Promocoes_Estoque
        '
        Me.chkMultiLojas_Nao_Importar_Promocoes_Estoque.EditValue = True
        Me.chkMultiLojas_Nao_Importar_Promocoes_Estoque.Location = New System.Drawing.Point(8, 120)
        Me.chkMultiLojas_Nao_Importar_Promocoes_Estoque.Name = "chkMultiLojas_Nao_Importar_Promocoes_Estoque"
        Me.chkMultiLojas_Nao_Importar_Promocoes_Estoque.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Nao_Importar_Promocoes_Estoque.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Nao_Importar_Promocoes_Estoque.Properties.Caption = "Não Importar promoções"
        Me.chkMultiLojas_Nao_Importar_Promocoes_Estoque.Size = New System.Drawing.Size(224, 19)
        Me.chkMultiLojas_Nao_Importar_Promocoes_Estoque.TabIndex = 4
        Me.chkMultiLojas_Nao_Importar_Promocoes_Estoque.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Nao_Importar_Adicionais_Estoque
        '
        Me.chkMultiLojas_Nao_Importar_Adicionais_Estoque.EditValue = True
        Me.chkMultiLojas_Nao_Importar_Adicionais_Estoque.Location = New System.Drawing.Point(8, 96)
        Me.chkMultiLojas_Nao_Importar_Adicionais_Estoque.Name = "chkMultiLojas_Nao_Importar_Adicionais_Estoque"
        Me.chkMultiLojas_Nao_Importar_Adicionais_Estoque.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Nao_Importar_Adicionais_Estoque.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Nao_Importar_Adicionais_Estoque.Properties.Caption = "Não Importar Adicionais"
        Me.chkMultiLojas_Nao_Importar_Adicionais_Estoque.Size = New System.Drawing.Size(224, 19)
        Me.chkMultiLojas_Nao_Importar_Adicionais_Estoque.TabIndex = 3
        Me.chkMultiLojas_Nao_Importar_Adicionais_Estoque.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Nao_Importar_Local_Impressao_Estoque
        '
        Me.chkMultiLojas_Nao_Importar_Local_Impressao_Estoque.Location = New System.Drawing.Point(8, 72)
        Me.chkMultiLojas_Nao_Importar_Local_Impressao_Estoque.Name = "chkMultiLojas_Nao_Importar_Local_Impressao_Estoque"
        Me.chkMultiLojas_Nao_Importar_Local_Impressao_Estoque.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Nao_Importar_Local_Impressao_Estoque.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Nao_Importar_Local_Impressao_Estoque.Properties.Caption = "Não Importar Local de Impressão"
        Me.chkMultiLojas_Nao_Importar_Local_Impressao_Estoque.Size = New System.Drawing.Size(224, 19)
        Me.chkMultiLojas_Nao_Importar_Local_Impressao_Estoque.TabIndex = 2
        Me.chkMultiLojas_Nao_Importar_Local_Impressao_Estoque.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Nao_Importar_Preco_Venda_Estoque
        '
        Me.chkMultiLojas_Nao_Importar_Preco_Venda_Estoque.Location = New System.Drawing.Point(8, 24)
        Me.chkMultiLojas_Nao_Importar_Preco_Venda_Estoque.Name = "chkMultiLojas_Nao_Importar_Preco_Venda_Estoque"
        Me.chkMultiLojas_Nao_Importar_Preco_Venda_Estoque.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Nao_Importar_Preco_Venda_Estoque.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Nao_Importar_Preco_Venda_Estoque.Properties.Caption = "Não Importar Preço de Venda"
        Me.chkMultiLojas_Nao_Importar_Preco_Venda_Estoque.Size = New System.Drawing.Size(200, 19)
        Me.chkMultiLojas_Nao_Importar_Preco_Venda_Estoque.TabIndex = 0
        Me.chkMultiLojas_Nao_Importar_Preco_Venda_Estoque.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Nao_Importar_Tributos_Estoque
        '
        Me.chkMultiLojas_Nao_Importar_Tributos_Estoque.Location = New System.Drawing.Point(8, 48)
        Me.chkMultiLojas_Nao_Importar_Tributos_Estoque.Name = "chkMultiLojas_Nao_Importar_Tributos_Estoque"
        Me.chkMultiLojas_Nao_Importar_Tributos_Estoque.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Nao_Importar_Tributos_Estoque.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Nao_Importar_Tributos_Estoque.Properties.Caption = "Não Importar Tributos"
        Me.chkMultiLojas_Nao_Importar_Tributos_Estoque.Size = New System.Drawing.Size(200, 19)
        Me.chkMultiLojas_Nao_Importar_Tributos_Estoque.TabIndex = 1
        Me.chkMultiLojas_Nao_Importar_Tributos_Estoque.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox41
        '
        Me.StiGroupBox41.Controls.Add(Me.chkMultiLojas_ReplicarCadastro)
        Me.StiGroupBox41.Controls.Add(Me.rbMultilojas_ReplicaMix)
        Me.StiGroupBox41.Controls.Add(Me.rbMultilojas_ReplicaLoja)
        Me.StiGroupBox41.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox41.Location = New System.Drawing.Point(13, 378)
        Me.StiGroupBox41.Name = "StiGroupBox41"
        Me.StiGroupBox41.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox41.Size = New System.Drawing.Size(336, 104)
        Me.StiGroupBox41.TabIndex = 7
        Me.StiGroupBox41.Text = "Replicação Cadastro Produtos"
        '
        'chkMultiLojas_ReplicarCadastro
        '
        Me.chkMultiLojas_ReplicarCadastro.EditValue = True
        Me.chkMultiLojas_ReplicarCadastro.Location = New System.Drawing.Point(12, 19)
        Me.chkMultiLojas_ReplicarCadastro.Name = "chkMultiLojas_ReplicarCadastro"
        Me.chkMultiLojas_ReplicarCadastro.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_ReplicarCadastro.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_ReplicarCadastro.Properties.Caption = "Perguntar se deseja replicar operações para outras lojas"
        Me.chkMultiLojas_ReplicarCadastro.Size = New System.Drawing.Size(315, 19)
        Me.chkMultiLojas_ReplicarCadastro.TabIndex = 18
        Me.chkMultiLojas_ReplicarCadastro.ToolTip = "Pergunta se deseja replicar as operações realizadas para as outras lojas disponí" & _
    "veis"
        Me.chkMultiLojas_ReplicarCadastro.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'rbMultilojas_ReplicaMix
        '
        Me.rbMultilojas_ReplicaMix.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rbMultilojas_ReplicaMix.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.rbMultilojas_ReplicaMix.ForeColor = System.Drawing.Color.Navy
        Me.rbMultilojas_ReplicaMix.Location = New System.Drawing.Point(14, 71)
        Me.rbMultilojas_ReplicaMix.Name = "rbMultilojas_ReplicaMix"
        Me.rbMultilojas_ReplicaMix.Size = New System.Drawing.Size(96, 24)
        Me.rbMultilojas_ReplicaMix.TabIndex = 340
        Me.rbMultilojas_ReplicaMix.Text = "Modelo de Mix"
        Me.rbMultilojas_ReplicaMix.UseVisualStyleBackColor = False
        '
        'rbMultilojas_ReplicaLoja
        '
        Me.rbMultilojas_ReplicaLoja.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rbMultilojas_ReplicaLoja.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.rbMultilojas_ReplicaLoja.ForeColor = System.Drawing.Color.Navy
        Me.rbMultilojas_ReplicaLoja.Location = New System.Drawing.Point(14, 44)
        Me.rbMultilojas_ReplicaLoja.Name = "rbMultilojas_ReplicaLoja"
        Me.rbMultilojas_ReplicaLoja.Size = New System.Drawing.Size(112, 24)
        Me.rbMultilojas_ReplicaLoja.TabIndex = 338
        Me.rbMultilojas_ReplicaLoja.Text = "Lojas específicas"
        Me.rbMultilojas_ReplicaLoja.UseVisualStyleBackColor = False
        '
        'chkCaixa_Atualizar_Preco_Compra_Central
        '
        Me.chkCaixa_Atualizar_Preco_Compra_Central.EditValue = True
        Me.chkCaixa_Atualizar_Preco_Compra_Central.Location = New System.Drawing.Point(25, 40)
        Me.chkCaixa_Atualizar_Preco_Compra_Central.Name = "chkCaixa_Atualizar_Preco_Compra_Central"
        Me.chkCaixa_Atualizar_Preco_Compra_Central.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa_Atualizar_Preco_Compra_Central.Properties.Appearance.Options.UseForeColor = True
        Me.chkCaixa_Atualizar_Preco_Compra_Central.Properties.Caption = "Atualizar Preço de Compra do Produto Pelo Valor da Central na Importação"
        Me.chkCaixa_Atualizar_Preco_Compra_Central.Size = New System.Drawing.Size(400, 19)
        Me.chkCaixa_Atualizar_Preco_Compra_Central.TabIndex = 1
        Me.chkCaixa_Atualizar_Preco_Compra_Central.ToolTip = "Atualiza o preço de compra dos produtos pelo valor da central."
        Me.chkCaixa_Atualizar_Preco_Compra_Central.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria
        '
        Me.chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria.Location = New System.Drawing.Point(25, 16)
        Me.chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria.Name = "chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria"
        Me.chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria.Properties.Caption = "Gerar Contas a Pagar na Transferência de Mercadorias"
        Me.chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria.Size = New System.Drawing.Size(344, 19)
        Me.chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria.TabIndex = 0
        Me.chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria.ToolTip = "Gera um conta a pagar na loja de destino quando é efetuado uma transferência de " & _
    "mercadoria"
        Me.chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'TabPage_Config_DadosFiscaisCnfm
        '
        Me.TabPage_Config_DadosFiscaisCnfm.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_DadosFiscaisCnfm.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_DadosFiscaisCnfm.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_DadosFiscaisCnfm.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_DadosFiscaisCnfm.Controls.Add(Me.StiGroupBox44)
        Me.TabPage_Config_DadosFiscaisCnfm.Name = "TabPage_Config_DadosFiscaisCnfm"
        Me.TabPage_Config_DadosFiscaisCnfm.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_DadosFiscaisCnfm.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_DadosFiscaisCnfm.Text = "Fiscal"
        Me.TabPage_Config_DadosFiscaisCnfm.Tooltip = "Dados Fiscais da Nota Manual referenciada no cupom fiscal "
        '
        'StiGroupBox44
        '
        Me.StiGroupBox44.Controls.Add(Me.StiGroupBox43)
        Me.StiGroupBox44.Controls.Add(Me.chkPermitirMultiplosPISeCOFINSporProduto)
        Me.StiGroupBox44.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox44.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox44.Name = "StiGroupBox44"
        Me.StiGroupBox44.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox44.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox44.TabIndex = 18
        Me.StiGroupBox44.TabStop = False
        '
        'StiGroupBox43
        '
        Me.StiGroupBox43.Controls.Add(Me.txtCstCnfm)
        Me.StiGroupBox43.Controls.Add(Me.Label112)
        Me.StiGroupBox43.Controls.Add(Me.cboTributoCnfm)
        Me.StiGroupBox43.Controls.Add(Me.Label111)
        Me.StiGroupBox43.Controls.Add(Me.txtAliquotaCnfm)
        Me.StiGroupBox43.Controls.Add(Me.Label110)
        Me.StiGroupBox43.Controls.Add(Me.txtCfopCnfm)
        Me.StiGroupBox43.Controls.Add(Me.Label109)
        Me.StiGroupBox43.Controls.Add(Me.chkCsosn)
        Me.StiGroupBox43.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox43.Location = New System.Drawing.Point(16, 16)
        Me.StiGroupBox43.Name = "StiGroupBox43"
        Me.StiGroupBox43.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox43.Size = New System.Drawing.Size(361, 185)
        Me.StiGroupBox43.TabIndex = 16
        Me.StiGroupBox43.TabStop = False
        Me.StiGroupBox43.Text = "Dados Fiscais CNFM"
        '
        'txtCstCnfm
        '
        Me.txtCstCnfm.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCstCnfm.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCstCnfm.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCstCnfm.Foco = Controles.TextoNumerico.TipoGotFocus.FocusDestaqueSemSelecionar
        Me.txtCstCnfm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCstCnfm.ForeColor = System.Drawing.Color.Navy
        Me.txtCstCnfm.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal_0_Zero
        Me.txtCstCnfm.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Sistema
        Me.txtCstCnfm.Location = New System.Drawing.Point(88, 113)
        Me.txtCstCnfm.MaxLength = 3
        Me.txtCstCnfm.MostrarMensagem = True
        Me.txtCstCnfm.Name = "txtCstCnfm"
        Me.txtCstCnfm.Size = New System.Drawing.Size(93, 20)
        Me.txtCstCnfm.TabIndex = 3
        Me.txtCstCnfm.Tag = ""
        Me.txtCstCnfm.Text = "041"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.ForeColor = System.Drawing.Color.Navy
        Me.Label112.Location = New System.Drawing.Point(14, 115)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(26, 13)
        Me.Label112.TabIndex = 15
        Me.Label112.Text = "CST"
        '
        'cboTributoCnfm
        '
        Me.cboTributoCnfm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTributoCnfm.ForeColor = System.Drawing.Color.Navy
        Me.cboTributoCnfm.Items.AddRange(New Object() {"I", "N"})
        Me.cboTributoCnfm.Location = New System.Drawing.Point(88, 59)
        Me.cboTributoCnfm.MaxLength = 2
        Me.cboTributoCnfm.Name = "cboTributoCnfm"
        Me.cboTributoCnfm.Size = New System.Drawing.Size(93, 22)
        Me.cboTributoCnfm.TabIndex = 1
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.ForeColor = System.Drawing.Color.Navy
        Me.Label111.Location = New System.Drawing.Point(14, 89)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(34, 13)
        Me.Label111.TabIndex = 14
        Me.Label111.Text = "CFOP"
        '
        'txtAliquotaCnfm
        '
        Me.txtAliquotaCnfm.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaCnfm.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtAliquotaCnfm.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaCnfm.Foco = Controles.TextoNumerico.TipoGotFocus.FocusDestaqueSemSelecionar
        Me.txtAliquotaCnfm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliquotaCnfm.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaCnfm.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal_2_Dois
        Me.txtAliquotaCnfm.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Sistema
        Me.txtAliquotaCnfm.Location = New System.Drawing.Point(88, 33)
        Me.txtAliquotaCnfm.MaxLength = 5
        Me.txtAliquotaCnfm.MostrarMensagem = True
        Me.txtAliquotaCnfm.Name = "txtAliquotaCnfm"
        Me.txtAliquotaCnfm.Size = New System.Drawing.Size(93, 20)
        Me.txtAliquotaCnfm.TabIndex = 0
        Me.txtAliquotaCnfm.Tag = ""
        Me.txtAliquotaCnfm.Text = "00,00"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.ForeColor = System.Drawing.Color.Navy
        Me.Label110.Location = New System.Drawing.Point(14, 62)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(41, 13)
        Me.Label110.TabIndex = 13
        Me.Label110.Text = "Tributo"
        '
        'txtCfopCnfm
        '
        Me.txtCfopCnfm.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCfopCnfm.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCfopCnfm.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCfopCnfm.Foco = Controles.TextoNumerico.TipoGotFocus.FocusDestaqueSemSelecionar
        Me.txtCfopCnfm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCfopCnfm.ForeColor = System.Drawing.Color.Navy
        Me.txtCfopCnfm.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal_0_Zero
        Me.txtCfopCnfm.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Sistema
        Me.txtCfopCnfm.Location = New System.Drawing.Point(88, 87)
        Me.txtCfopCnfm.MaxLength = 4
        Me.txtCfopCnfm.MostrarMensagem = True
        Me.txtCfopCnfm.Name = "txtCfopCnfm"
        Me.txtCfopCnfm.Size = New System.Drawing.Size(93, 20)
        Me.txtCfopCnfm.TabIndex = 2
        Me.txtCfopCnfm.Tag = ""
        Me.txtCfopCnfm.Text = "5929"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.ForeColor = System.Drawing.Color.Navy
        Me.Label109.Location = New System.Drawing.Point(14, 35)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(46, 13)
        Me.Label109.TabIndex = 12
        Me.Label109.Text = "Alíquota"
        '
        'chkCsosn
        '
        Me.chkCsosn.Location = New System.Drawing.Point(86, 139)
        Me.chkCsosn.Name = "chkCsosn"
        Me.chkCsosn.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCsosn.Properties.Appearance.Options.UseForeColor = True
        Me.chkCsosn.Properties.Caption = "CSOSN"
        Me.chkCsosn.Size = New System.Drawing.Size(95, 19)
        Me.chkCsosn.TabIndex = 4
        Me.chkCsosn.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkPermitirMultiplosPISeCOFINSporProduto
        '
        Me.chkPermitirMultiplosPISeCOFINSporProduto.Location = New System.Drawing.Point(14, 207)
        Me.chkPermitirMultiplosPISeCOFINSporProduto.Name = "chkPermitirMultiplosPISeCOFINSporProduto"
        Me.chkPermitirMultiplosPISeCOFINSporProduto.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPermitirMultiplosPISeCOFINSporProduto.Properties.Appearance.Options.UseForeColor = True
        Me.chkPermitirMultiplosPISeCOFINSporProduto.Properties.Caption = "Permitir cadastrar múltiplos PIS e COFINS por produto"
        Me.chkPermitirMultiplosPISeCOFINSporProduto.Size = New System.Drawing.Size(298, 19)
        Me.chkPermitirMultiplosPISeCOFINSporProduto.TabIndex = 17
        Me.chkPermitirMultiplosPISeCOFINSporProduto.ToolTip = "Durante a operação de venda será utilizado o PIS / COFINS com maior valor calculad" & _
    "o"
        Me.chkPermitirMultiplosPISeCOFINSporProduto.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'TabPage_Config_Boqueta
        '
        Me.TabPage_Config_Boqueta.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Boqueta.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Boqueta.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Boqueta.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Boqueta.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Boqueta.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Boqueta.Controls.Add(Me.StiGroupBox2)
        Me.TabPage_Config_Boqueta.Name = "TabPage_Config_Boqueta"
        Me.TabPage_Config_Boqueta.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Boqueta.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Boqueta.Text = "Bo&queta"
        '
        'StiGroupBox2
        '
        Me.StiGroupBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiGroupBox2.Controls.Add(Me.PnBoquetaBalcaoFiscal)
        Me.StiGroupBox2.Controls.Add(Me.PnBoquetaEntrega)
        Me.StiGroupBox2.Controls.Add(Me.PnBoquetaBalcao)
        Me.StiGroupBox2.Controls.Add(Me.PnBoquetaCartao)
        Me.StiGroupBox2.Controls.Add(Me.PnBoquetaMesa)
        Me.StiGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox2.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox2.Name = "StiGroupBox2"
        Me.StiGroupBox2.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox2.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox2.TabIndex = 0
        Me.StiGroupBox2.TabStop = False
        '
        'PnBoquetaBalcaoFiscal
        '
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa10)
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa9)
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa8)
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa6)
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa5)
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa4)
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa7)
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa3)
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa2)
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum)
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha)
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal_Bar)
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa)
        Me.PnBoquetaBalcaoFiscal.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Fiscal)
        Me.PnBoquetaBalcaoFiscal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnBoquetaBalcaoFiscal.Location = New System.Drawing.Point(628, 16)
        Me.PnBoquetaBalcaoFiscal.Name = "PnBoquetaBalcaoFiscal"
        Me.PnBoquetaBalcaoFiscal.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnBoquetaBalcaoFiscal.Size = New System.Drawing.Size(128, 368)
        Me.PnBoquetaBalcaoFiscal.TabIndex = 4
        Me.PnBoquetaBalcaoFiscal.TabStop = False
        Me.PnBoquetaBalcaoFiscal.Text = "Caixa | Balcão"
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal_Copa10
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa10.Location = New System.Drawing.Point(16, 336)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa10.Name = "chkBoqueta_Imprimir_Balcao_Fiscal_Copa10"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa10.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa10.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa10.Properties.Caption = "COPA 10"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa10.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa10.TabIndex = 13
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa10.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal_Copa9
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa9.Location = New System.Drawing.Point(16, 312)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa9.Name = "chkBoqueta_Imprimir_Balcao_Fiscal_Copa9"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa9.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa9.Properties.Caption = "COPA 9"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa9.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa9.TabIndex = 12
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa9.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal_Copa8
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa8.Location = New System.Drawing.Point(16, 288)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa8.Name = "chkBoqueta_Imprimir_Balcao_Fiscal_Copa8"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa8.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa8.Properties.Caption = "COPA 8"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa8.Size = New System.Drawing.Size(112, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa8.TabIndex = 11
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa8.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal_Copa6
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa6.Location = New System.Drawing.Point(16, 240)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa6.Name = "chkBoqueta_Imprimir_Balcao_Fiscal_Copa6"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa6.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa6.Properties.Caption = "COPA 6"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa6.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa6.TabIndex = 9
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa6.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal_Copa5
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa5.Location = New System.Drawing.Point(16, 216)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa5.Name = "chkBoqueta_Imprimir_Balcao_Fiscal_Copa5"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa5.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa5.Properties.Caption = "COPA 5"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa5.Size = New System.Drawing.Size(112, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa5.TabIndex = 8
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa5.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal_Copa4
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa4.Location = New System.Drawing.Point(16, 192)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa4.Name = "chkBoqueta_Imprimir_Balcao_Fiscal_Copa4"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa4.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa4.Properties.Caption = "COPA 4"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa4.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa4.TabIndex = 7
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal_Copa7
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa7.Location = New System.Drawing.Point(16, 264)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa7.Name = "chkBoqueta_Imprimir_Balcao_Fiscal_Copa7"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa7.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa7.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa7.Properties.Caption = "COPA 7"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa7.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa7.TabIndex = 10
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa7.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal_Copa3
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa3.Location = New System.Drawing.Point(16, 168)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa3.Name = "chkBoqueta_Imprimir_Balcao_Fiscal_Copa3"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa3.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa3.Properties.Caption = "COPA 3"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa3.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa3.TabIndex = 6
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal_Copa2
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa2.Location = New System.Drawing.Point(16, 144)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa2.Name = "chkBoqueta_Imprimir_Balcao_Fiscal_Copa2"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa2.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa2.Properties.Caption = "COPA 2"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa2.Size = New System.Drawing.Size(104, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa2.TabIndex = 5
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum.Location = New System.Drawing.Point(16, 96)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum.Name = "chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum"
    End Sub

End Class
