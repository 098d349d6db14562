Partial Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Balcao_Touch))
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Subtotal"
        Me.PnListaTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PnListaTotal.Controls.Add(Me.lstProduto)
        Me.PnListaTotal.Controls.Add(Me.lblAlerta)
        Me.PnListaTotal.Controls.Add(Me.Panel1)
        Me.PnListaTotal.Controls.Add(Me.Panel2)
        Me.PnListaTotal.Controls.Add(Me.Panel3)
        Me.PnListaTotal.Controls.Add(Me.pctLogotipo)
        Me.PnListaTotal.Controls.Add(Me.txtCodBarra)
        Me.PnListaTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnListaTotal.Location = New System.Drawing.Point(0, 0)
        Me.PnListaTotal.Name = "PnListaTotal"
        Me.PnListaTotal.Size = New System.Drawing.Size(410, 769)
        Me.PnListaTotal.TabIndex = 55
        Me.lstProduto.BackColor = System.Drawing.Color.LightCyan
        Me.lstProduto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstProduto.ColumnIndexFill = 0
        Me.lstProduto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_Produto, Me.Col_Qtde, Me.Col_Valor, Me.Col_Item, Me.Col_ItemECF, Me.Col_Fracionado, Me.ColCodigo, Me.Col_QtdeDecimal, Me.Col_Preco, Me.Col_Unidade, Me.Col_Adicional, Me.Col_AdicionalMin, Me.Col_DiferencaFracionado, Me.Col_ItemExcluido, Me.Col_Subgrupo, Me.Col_QtdeCombo, Me.Col_QtdeRestante, Me.Col_ControleCombo, Me.Col_ComboAdicionado, Me.Col_CodigoCombo, Me.Col_Atendente, Me.Col_Data, Me.Col_Promotor, Me.Col_Observacao, Me.Col_Hora, Me.Col_ComboCancelado})
        Me.lstProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstProduto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lstProduto.ForeColor = System.Drawing.Color.Navy
        Me.lstProduto.FullRowSelect = True
        Me.lstProduto.GridLines = True
        Me.lstProduto.HeaderFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lstProduto.HeaderForeColor = System.Drawing.Color.White
        Me.lstProduto.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstProduto.HideSelection = False
        Me.lstProduto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstProduto.LargeImageList = Me.ImageList2
        Me.lstProduto.Location = New System.Drawing.Point(0, 0)
        Me.lstProduto.MultiSelect = False
        Me.lstProduto.Name = "lstProduto"
        Me.lstProduto.OwnerDraw = True
        Me.lstProduto.Size = New System.Drawing.Size(410, 343)
        Me.lstProduto.SmallImageList = Me.ImageList2
        Me.lstProduto.TabIndex = 0
        Me.lstProduto.UseCompatibleStateImageBehavior = False
        Me.lstProduto.View = System.Windows.Forms.View.Details
        '
        'Col_Produto
        '
        Me.Col_Produto.Text = "Produto"
        Me.Col_Produto.Width = 167
        '
        'Col_Qtde
        '
        Me.Col_Qtde.Text = "Qtde"
        Me.Col_Qtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Qtde.Width = 65
        '
        'Col_Valor
        '
        Me.Col_Valor.Text = "Valor"
        Me.Col_Valor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Valor.Width = 78
        '
        'Col_Item
        '
        Me.Col_Item.Text = "It."
        Me.Col_Item.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Item.Width = 40
        '
        'Col_ItemECF
        '
        Me.Col_ItemECF.Text = "Item ECF"
        Me.Col_ItemECF.Width = 0
        '
        'Col_Fracionado
        '
        Me.Col_Fracionado.Text = "Fracao"
        Me.Col_Fracionado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Fracionado.Width = 0
        '
        'ColCodigo
        '
        Me.ColCodigo.Text = "Codigo"
        Me.ColCodigo.Width = 0
        '
        'Col_QtdeDecimal
        '
        Me.Col_QtdeDecimal.Text = "Qtde Decimal"
        Me.Col_QtdeDecimal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_QtdeDecimal.Width = 0
        '
        'Col_Preco
        '
        Me.Col_Preco.Text = "Preco"
        Me.Col_Preco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Preco.Width = 0
        '
        'Col_Unidade
        '
        Me.Col_Unidade.Text = "Un"
        Me.Col_Unidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Col_Adicional
        '
        Me.Col_Adicional.Text = "ADD"
        Me.Col_Adicional.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Adicional.Width = 0
        '
        'Col_AdicionalMin
        '
        Me.Col_AdicionalMin.Width = 0
        '
        'Col_DiferencaFracionado
        '
        Me.Col_DiferencaFracionado.Width = 0
        '
        'Col_ItemExcluido
        '
        Me.Col_ItemExcluido.Text = "Item Excluido"
        Me.Col_ItemExcluido.Width = 0
        '
        'Col_Subgrupo
        '
        Me.Col_Subgrupo.Text = "SubGrupo"
        Me.Col_Subgrupo.Width = 0
        '
        'Col_QtdeCombo
        '
        Me.Col_QtdeCombo.Width = 0
        '
        'Col_QtdeRestante
        '
        Me.Col_QtdeRestante.DisplayIndex = 19
        Me.Col_QtdeRestante.Width = 0
        '
        'Col_ControleCombo
        '
        Me.Col_ControleCombo.DisplayIndex = 16
        Me.Col_ControleCombo.Width = 0
        '
        'Col_ComboAdicionado
        '
        Me.Col_ComboAdicionado.DisplayIndex = 17
        Me.Col_ComboAdicionado.Width = 0
        '
        'Col_CodigoCombo
        '
        Me.Col_CodigoCombo.DisplayIndex = 18
        Me.Col_CodigoCombo.Width = 0
        '
        'Col_Atendente
        '
        Me.Col_Atendente.Width = 0
        '
        'Col_Data
        '
        Me.Col_Data.Width = 0
        '
        'Col_Promotor
        '
        Me.Col_Promotor.Width = 0
        '
        'Col_Observacao
        '
        Me.Col_Observacao.Width = 0
        '
        'Col_Hora
        '
        Me.Col_Hora.Width = 0
        '
        'Col_ComboCancelado
        '
        Me.Col_ComboCancelado.Text = "Col_ComboCancelado"
        Me.Col_ComboCancelado.Width = 0
        '
        'lblAlerta
        '
        Me.lblAlerta.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblAlerta.Appearance.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lblAlerta.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAlerta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAlerta.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAlerta.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblAlerta.Location = New System.Drawing.Point(0, 343)
        Me.lblAlerta.Name = "lblAlerta"
        Me.lblAlerta.Size = New System.Drawing.Size(410, 32)
        Me.lblAlerta.TabIndex = 491
        Me.lblAlerta.Text = "Tela para lançamento de itens em modo de contingência!"
        Me.lblAlerta.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnOfertasFidelidadeWeb)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.btnMenos1)
        Me.Panel1.Controls.Add(Me.btnMais1)
        Me.Panel1.Controls.Add(Me.lblQtde)
        Me.Panel1.Controls.Add(Me.btnPedidosPendentes)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.btnMais2)
        Me.Panel1.Controls.Add(Me.btnMenos2)
        Me.Panel1.Controls.Add(Me.btnAgupaCartoes)
        Me.Panel1.Controls.Add(Me.btnListaDesce)
        Me.Panel1.Controls.Add(Me.btnListaSobe)
        Me.Panel1.Controls.Add(Me.PbAtendenteCodigo)
        Me.Panel1.Controls.Add(Me.PbAtendenteNome)
        Me.Panel1.Controls.Add(Me.txtMesa)
        Me.Panel1.Controls.Add(Me.lblOperacao)
        Me.Panel1.Controls.Add(Me.txtContador_ECF)
        Me.Panel1.Controls.Add(Me.lblCupons)
        Me.Panel1.Controls.Add(Me.lblItens)
        Me.Panel1.Controls.Add(Me.lblObservacao)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(0, 375)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(410, 205)
        Me.Panel1.TabIndex = 1
        '
        'btnOfertasFidelidadeWeb
        '
        Me.btnOfertasFidelidadeWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOfertasFidelidadeWeb.Appearance.BackColor = System.Drawing.Color.Green
        Me.btnOfertasFidelidadeWeb.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnOfertasFidelidadeWeb.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnOfertasFidelidadeWeb.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnOfertasFidelidadeWeb.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnOfertasFidelidadeWeb.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnOfertasFidelidadeWeb.Appearance.Options.UseBackColor = True
        Me.btnOfertasFidelidadeWeb.Appearance.Options.UseBorderColor = True
        Me.btnOfertasFidelidadeWeb.Appearance.Options.UseFont = True
        Me.btnOfertasFidelidadeWeb.Appearance.Options.UseForeColor = True
        Me.btnOfertasFidelidadeWeb.Appearance.Options.UseTextOptions = True
        Me.btnOfertasFidelidadeWeb.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnOfertasFidelidadeWeb.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnOfertasFidelidadeWeb.Location = New System.Drawing.Point(336, 89)
        Me.btnOfertasFidelidadeWeb.Name = "btnOfertasFidelidadeWeb"
        Me.btnOfertasFidelidadeWeb.Size = New System.Drawing.Size(78, 34)
        Me.btnOfertasFidelidadeWeb.TabIndex = 492
        Me.btnOfertasFidelidadeWeb.Text = "Ofertas Fidelidade"
        Me.btnOfertasFidelidadeWeb.Visible = False
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label11.Location = New System.Drawing.Point(260, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 22)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "Nº  Itens:"
        '
        'btnMenos1
        '
        Me.btnMenos1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMenos1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnMenos1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.btnMenos1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMenos1.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnMenos1.Appearance.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.btnMenos1.Appearance.Options.UseBackColor = True
        Me.btnMenos1.Appearance.Options.UseBorderColor = True
        Me.btnMenos1.Appearance.Options.UseFont = True
        Me.btnMenos1.Appearance.Options.UseForeColor = True
        Me.btnMenos1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnMenos1.Location = New System.Drawing.Point(243, 137)
        Me.btnMenos1.Name = "btnMenos1"
        Me.btnMenos1.Size = New System.Drawing.Size(48, 40)
        Me.btnMenos1.TabIndex = 480
        Me.btnMenos1.Text = "-1"
        '
        'btnMais1
        '
        Me.btnMais1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMais1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnMais1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.btnMais1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMais1.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnMais1.Appearance.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.btnMais1.Appearance.Options.UseBackColor = True
        Me.btnMais1.Appearance.Options.UseBorderColor = True
        Me.btnMais1.Appearance.Options.UseFont = True
        Me.btnMais1.Appearance.Options.UseForeColor = True
        Me.btnMais1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnMais1.Location = New System.Drawing.Point(187, 137)
        Me.btnMais1.Name = "btnMais1"
        Me.btnMais1.Size = New System.Drawing.Size(48, 40)
        Me.btnMais1.TabIndex = 479
        Me.btnMais1.Text = "+1"
        '
        'lblQtde
        '
        Me.lblQtde.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblQtde.BackColor = System.Drawing.Color.Transparent
        Me.lblQtde.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtde.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblQtde.Location = New System.Drawing.Point(78, 141)
        Me.lblQtde.Name = "lblQtde"
        Me.lblQtde.Size = New System.Drawing.Size(96, 32)
        Me.lblQtde.TabIndex = 69
        Me.lblQtde.Text = "1"
        '
        'btnPedidosPendentes
        '
        Me.btnPedidosPendentes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPedidosPendentes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnPedidosPendentes.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.btnPedidosPendentes.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnPedidosPendentes.Appearance.Options.UseBackColor = True
        Me.btnPedidosPendentes.Appearance.Options.UseBorderColor = True
        Me.btnPedidosPendentes.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnPedidosPendentes.Image = My.Resources.Resources.alerta_a_21
        Me.btnPedidosPendentes.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPedidosPendentes.Location = New System.Drawing.Point(117, 89)
        Me.btnPedidosPendentes.Name = "btnPedidosPendentes"
        Me.btnPedidosPendentes.Size = New System.Drawing.Size(48, 40)
        Me.btnPedidosPendentes.TabIndex = 487
        Me.btnPedidosPendentes.Visible = False
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label9.Location = New System.Drawing.Point(7, 141)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 32)
        Me.Label9.TabIndex = 68
        Me.Label9.Text = "Qtde:"
        '
        'btnMais2
        '
        Me.btnMais2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMais2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnMais2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.btnMais2.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMais2.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnMais2.Appearance.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.btnMais2.Appearance.Options.UseBackColor = True
        Me.btnMais2.Appearance.Options.UseBorderColor = True
        Me.btnMais2.Appearance.Options.UseFont = True
        Me.btnMais2.Appearance.Options.UseForeColor = True
        Me.btnMais2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnMais2.Location = New System.Drawing.Point(355, 137)
        Me.btnMais2.Name = "btnMais2"
        Me.btnMais2.Size = New System.Drawing.Size(48, 40)
        Me.btnMais2.TabIndex = 482
        Me.btnMais2.Text = "/"
        '
        'btnMenos2
        '
        Me.btnMenos2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMenos2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnMenos2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.btnMenos2.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMenos2.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnMenos2.Appearance.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.btnMenos2.Appearance.Options.UseBackColor = True
        Me.btnMenos2.Appearance.Options.UseBorderColor = True
        Me.btnMenos2.Appearance.Options.UseFont = True
        Me.btnMenos2.Appearance.Options.UseForeColor = True
        Me.btnMenos2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnMenos2.Location = New System.Drawing.Point(299, 137)
        Me.btnMenos2.Name = "btnMenos2"
        Me.btnMenos2.Size = New System.Drawing.Size(48, 40)
        Me.btnMenos2.TabIndex = 481
        Me.btnMenos2.Text = "0,"
        '
        'btnAgupaCartoes
        '
        Me.btnAgupaCartoes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAgupaCartoes.Appearance.BackColor = System.Drawing.Color.Green
        Me.btnAgupaCartoes.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnAgupaCartoes.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnAgupaCartoes.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAgupaCartoes.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnAgupaCartoes.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnAgupaCartoes.Appearance.Options.UseBackColor = True
        Me.btnAgupaCartoes.Appearance.Options.UseBorderColor = True
        Me.btnAgupaCartoes.Appearance.Options.UseFont = True
        Me.btnAgupaCartoes.Appearance.Options.UseForeColor = True
        Me.btnAgupaCartoes.Appearance.Options.UseTextOptions = True
        Me.btnAgupaCartoes.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnAgupaCartoes.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnAgupaCartoes.Location = New System.Drawing.Point(336, 6)
        Me.btnAgupaCartoes.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAgupaCartoes.Name = "btnAgupaCartoes"
        Me.btnAgupaCartoes.Size = New System.Drawing.Size(56, 34)
        Me.btnAgupaCartoes.TabIndex = 486
        Me.btnAgupaCartoes.Text = "Agrupa Cartões"
        '
        'btnListaDesce
        '
        Me.btnListaDesce.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnListaDesce.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnListaDesce.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.btnListaDesce.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnListaDesce.Appearance.Options.UseBackColor = True
        Me.btnListaDesce.Appearance.Options.UseBorderColor = True
        Me.btnListaDesce.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnListaDesce.Image = My.Resources.Resources.baixo
        Me.btnListaDesce.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListaDesce.Location = New System.Drawing.Point(63, 89)
        Me.btnListaDesce.Name = "btnListaDesce"
        Me.btnListaDesce.Size = New System.Drawing.Size(48, 40)
        Me.btnListaDesce.TabIndex = 474
        '
        'btnListaSobe
        '
        Me.btnListaSobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnListaSobe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnListaSobe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.btnListaSobe.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnListaSobe.Appearance.Options.UseBackColor = True
        Me.btnListaSobe.Appearance.Options.UseBorderColor = True
        Me.btnListaSobe.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnListaSobe.Image = My.Resources.Resources.cima
        Me.btnListaSobe.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListaSobe.Location = New System.Drawing.Point(6, 89)
        Me.btnListaSobe.Name = "btnListaSobe"
        Me.btnListaSobe.Size = New System.Drawing.Size(48, 40)
        Me.btnListaSobe.TabIndex = 473
        '
        'PbAtendenteCodigo
        '
        Me.PbAtendenteCodigo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbAtendenteCodigo.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.PbAtendenteCodigo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbAtendenteCodigo.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PbAtendenteCodigo.Appearance.ForeColor = System.Drawing.Color.White
        Me.PbAtendenteCodigo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PbAtendenteCodigo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PbAtendenteCodigo.Location = New System.Drawing.Point(291, 46)
        Me.PbAtendenteCodigo.Name = "PbAtendenteCodigo"
        Me.PbAtendenteCodigo.Size = New System.Drawing.Size(113, 32)
        Me.PbAtendenteCodigo.TabIndex = 472
        Me.PbAtendenteCodigo.Text = "Codigo"
        '
        'PbAtendenteNome
        '
        Me.PbAtendenteNome.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbAtendenteNome.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.PbAtendenteNome.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbAtendenteNome.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PbAtendenteNome.Appearance.ForeColor = System.Drawing.Color.White
        Me.PbAtendenteNome.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PbAtendenteNome.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PbAtendenteNome.Location = New System.Drawing.Point(6, 46)
        Me.PbAtendenteNome.Name = "PbAtendenteNome"
        Me.PbAtendenteNome.Size = New System.Drawing.Size(362, 32)
        Me.PbAtendenteNome.TabIndex = 471
        Me.PbAtendenteNome.Text = " Operador:"
        '
        'txtMesa
        '
        Me.txtMesa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMesa.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.txtMesa.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtMesa.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtMesa.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtMesa.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtMesa.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtMesa.Location = New System.Drawing.Point(94, 6)
        Me.txtMesa.Name = "txtMesa"
        Me.txtMesa.Size = New System.Drawing.Size(310, 34)
        Me.txtMesa.TabIndex = 470
        Me.txtMesa.Text = "0"
        '
        'lblOperacao
        '
        Me.lblOperacao.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOperacao.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblOperacao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblOperacao.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblOperacao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblOperacao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblOperacao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOperacao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblOperacao.Location = New System.Drawing.Point(6, 6)
        Me.lblOperacao.Name = "lblOperacao"
        Me.lblOperacao.Size = New System.Drawing.Size(96, 34)
        Me.lblOperacao.TabIndex = 469
        Me.lblOperacao.Text = " Mesa:"
        '
        'txtContador_ECF
        '
        Me.txtContador_ECF.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtContador_ECF.ForeColor = System.Drawing.Color.Navy
        Me.txtContador_ECF.Location = New System.Drawing.Point(216, 216)
        Me.txtContador_ECF.Name = "txtContador_ECF"
        Me.txtContador_ECF.Size = New System.Drawing.Size(104, 23)
        Me.txtContador_ECF.TabIndex = 468
        Me.txtContador_ECF.Text = "txtContador_ECF"
        Me.txtContador_ECF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtContador_ECF.Visible = False
        '
        'lblCupons
        '
        Me.lblCupons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCupons.BackColor = System.Drawing.Color.Transparent
        Me.lblCupons.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCupons.ForeColor = System.Drawing.Color.Cyan
        Me.lblCupons.Location = New System.Drawing.Point(163, 97)
        Me.lblCupons.Name = "lblCupons"
        Me.lblCupons.Size = New System.Drawing.Size(97, 27)
        Me.lblCupons.TabIndex = 400
        Me.lblCupons.Text = "Cupons"
        '
        'lblItens
        '
        Me.lblItens.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblItens.BackColor = System.Drawing.Color.Transparent
        Me.lblItens.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItens.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblItens.Location = New System.Drawing.Point(347, 97)
        Me.lblItens.Name = "lblItens"
        Me.lblItens.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblItens.Size = New System.Drawing.Size(56, 27)
        Me.lblItens.TabIndex = 75
        Me.lblItens.Text = "9999"
        '
        'lblObservacao
        '
        Me.lblObservacao.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblObservacao.BackColor = System.Drawing.Color.Transparent
        Me.lblObservacao.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservacao.ForeColor = System.Drawing.Color.Yellow
        Me.lblObservacao.Location = New System.Drawing.Point(6, 177)
        Me.lblObservacao.Name = "lblObservacao"
        Me.lblObservacao.Size = New System.Drawing.Size(403, 28)
        Me.lblObservacao.TabIndex = 227
        Me.lblObservacao.Text = "Observacoes Observacoes Observacoes Observacoes Observacoes Observacoes Observacoe" & _
            "s"
        Me.lblObservacao.Visible = False
        '
        'pctLogotipo
        '
        Me.pctLogotipo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pctLogotipo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pctLogotipo.Image = CType(resources.GetObject("pctLogotipo.Image"), System.Drawing.Image)
        Me.pctLogotipo.Location = New System.Drawing.Point(0, 722)
        Me.pctLogotipo.Name = "pctLogotipo"
        Me.pctLogotipo.Size = New System.Drawing.Size(410, 47)
        Me.pctLogotipo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pctLogotipo.TabIndex = 415
        Me.pctLogotipo.TabStop = False
        '
        'txtCodBarra
        '
        Me.txtCodBarra.Location = New System.Drawing.Point(16, 153)
        Me.txtCodBarra.Name = "txtCodBarra"
        Me.txtCodBarra.Size = New System.Drawing.Size(100, 20)
        Me.txtCodBarra.TabIndex = 402
        '
        'Timer2
        '
        Me.Timer2.Interval = 5000
        '
        'lblRespostaTEF
        '
        Me.lblRespostaTEF.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblRespostaTEF.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblRespostaTEF.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblRespostaTEF.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblRespostaTEF.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRespostaTEF.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblRespostaTEF.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRespostaTEF.Location = New System.Drawing.Point(0, 350)
        Me.lblRespostaTEF.Name = "lblRespostaTEF"
        Me.lblRespostaTEF.Size = New System.Drawing.Size(1024, 32)
        Me.lblRespostaTEF.TabIndex = 488
        Me.lblRespostaTEF.Text = "Resposta TEF"
        Me.lblRespostaTEF.Visible = False
        '
        'lblAguarde2
        '
        Me.lblAguarde2.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde2.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde2.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde2.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAguarde2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde2.Location = New System.Drawing.Point(98, 293)
        Me.lblAguarde2.Name = "lblAguarde2"
        Me.lblAguarde2.Size = New System.Drawing.Size(704, 51)
        Me.lblAguarde2.TabIndex = 489
        Me.lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
        Me.lblAguarde2.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.LabelControl2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.LabelControl2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl2.Location = New System.Drawing.Point(394, 594)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(105, 18)
        Me.LabelControl2.TabIndex = 488
        Me.LabelControl2.Text = "Pririro Misterchef PED - Versão: 01.09"
        '
        'ImageList4
        '
        Me.ImageList4.ImageStream = CType(resources.GetObject("ImageList4.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList4.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList4.Images.SetKeyName(0, "cancelaitem.ico")
        Me.ImageList4.Images.SetKeyName(1, "cancelatudo.ico")
        Me.ImageList4.Images.SetKeyName(2, "cancelaultimo.ico")
        Me.ImageList4.Images.SetKeyName(3, "desconto.ico")
        Me.ImageList4.Images.SetKeyName(4, "FechaConta.ico")
        Me.ImageList4.Images.SetKeyName(5, "FechaConta2.ico")
        Me.ImageList4.Images.SetKeyName(6, "fim.ico")
        Me.ImageList4.Images.SetKeyName(7, "funcoes.ico")
        Me.ImageList4.Images.SetKeyName(8, "MapaMesa.ico")
        Me.ImageList4.Images.SetKeyName(9, "MenuFiscal.ico")
        Me.ImageList4.Images.SetKeyName(10, "Operador.ico")
        Me.ImageList4.Images.SetKeyName(11, "pedido.ico")
        Me.ImageList4.Images.SetKeyName(12, "produtos.ico")
        Me.ImageList4.Images.SetKeyName(13, "recebe.ico")
        Me.ImageList4.Images.SetKeyName(14, "trocaitem.ico")
        '
        'Frm_Balcao_Touch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 769)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRespostaTEF)
        Me.Controls.Add(Me.lblAguarde2)
        Me.Controls.Add(Me.PnListaTotal)
        Me.Controls.Add(Me.PnProdutos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Balcao_Touch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PnProdutos.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.PnListaTotal.ResumeLayout(False)
        Me.PnListaTotal.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pctLogotipo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
