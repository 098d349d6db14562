Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports Util
Imports Controles
Imports VB = Microsoft.VisualBasic

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()

        '
        'txtSubgrupo
        '
        Me.txtSubgrupo.MaxLength = 100
        Me.txtSubgrupo.Name = "txtSubgrupo"
        Me.txtSubgrupo.ReadOnly = True
        Me.txtSubgrupo.Size = New System.Drawing.Size(216, 20)
        Me.txtSubgrupo.TabIndex = 9
        Me.txtSubgrupo.Tag = "OBRIGATORIO"
        Me.txtSubgrupo.Text = ""
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(344, 18)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(80, 12)
        Me.txtDataAtualizacao.TabIndex = 202
        Me.txtDataAtualizacao.Text = "10/06/2005"
        Me.txtDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(64, 18)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(168, 12)
        Me.txtOperador.TabIndex = 201
        Me.txtOperador.Text = "OPERADOR EXEMPLO"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(256, 18)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(104, 12)
        Me.lblDataAtualizacao.TabIndex = 199
        Me.lblDataAtualizacao.Text = "Data Atualização:"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(8, 18)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 12)
        Me.lblOperador.TabIndex = 197
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGrupo
        '
        Me.lblGrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGrupo.Location = New System.Drawing.Point(8, 160)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(56, 12)
        Me.lblGrupo.TabIndex = 180
        Me.lblGrupo.Text = "Grupo"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSubgrupo
        '
        Me.lblSubgrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubgrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubgrupo.Location = New System.Drawing.Point(256, 160)
        Me.lblSubgrupo.Name = "lblSubgrupo"
        Me.lblSubgrupo.Size = New System.Drawing.Size(64, 12)
        Me.lblSubgrupo.TabIndex = 179
        Me.lblSubgrupo.Text = "Subgrupo"
        Me.lblSubgrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeProduto
        '
        Me.lblNomeProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeProduto.Location = New System.Drawing.Point(8, 80)
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.Size = New System.Drawing.Size(80, 12)
        Me.lblNomeProduto.TabIndex = 67
        Me.lblNomeProduto.Text = "Nome Produto"
        Me.lblNomeProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeProduto
        '
        Me.txtNomeProduto.AutoCompletar = TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = TextoNumerico.TipoCorDeFundo.Normal
        Me.txtNomeProduto.EnterTab = TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.Foco = TextoNumerico.TipoGotFocus.Normal
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = TextoNumerico.TipoFormatacao.Normal
        Me.txtNomeProduto.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNomeProduto.Location = New System.Drawing.Point(8, 96)
        Me.txtNomeProduto.MaxLength = 100
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.Size = New System.Drawing.Size(224, 20)
        Me.txtNomeProduto.TabIndex = 2
        Me.txtNomeProduto.Tag = "OBRIGATORIO"
        Me.txtNomeProduto.Text = "PRODUTO TESTE EMPRESA EXEMPLO"
        '
        'lblMargemLucro
        '
        Me.lblMargemLucro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMargemLucro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMargemLucro.Location = New System.Drawing.Point(256, 120)
        Me.lblMargemLucro.Name = "lblMargemLucro"
        Me.lblMargemLucro.Size = New System.Drawing.Size(104, 12)
        Me.lblMargemLucro.TabIndex = 208
        Me.lblMargemLucro.Text = "Margem Lucro (%)"
        Me.lblMargemLucro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescricaoProduto
        '
        Me.lblDescricaoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescricaoProduto.Location = New System.Drawing.Point(256, 80)
        Me.lblDescricaoProduto.Name = "lblDescricaoProduto"
        Me.lblDescricaoProduto.Size = New System.Drawing.Size(104, 12)
        Me.lblDescricaoProduto.TabIndex = 206
        Me.lblDescricaoProduto.Text = "Descrição Produto"
        Me.lblDescricaoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoProduto.Location = New System.Drawing.Point(8, 40)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(104, 12)
        Me.lblCodigoProduto.TabIndex = 57
        Me.lblCodigoProduto.Text = "Código"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrecoVenda
        '
        Me.txtPrecoVenda.AutoCompletar = TextoNumerico.SimNao.Nao
        Me.txtPrecoVenda.BackColor = System.Drawing.Color.White
        Me.txtPrecoVenda.CorDeFundo = TextoNumerico.TipoCorDeFundo.Normal
        Me.txtPrecoVenda.EnterTab = TextoNumerico.SimNao.Nao
        Me.txtPrecoVenda.Foco = TextoNumerico.TipoGotFocus.Normal
        Me.txtPrecoVenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoVenda.Formatacao = TextoNumerico.TipoFormatacao.Decimal20pnts
        Me.txtPrecoVenda.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPrecoVenda.Location = New System.Drawing.Point(144, 136)
        Me.txtPrecoVenda.MaxLength = 10
        Me.txtPrecoVenda.Name = "txtPrecoVenda"
        Me.txtPrecoVenda.Size = New System.Drawing.Size(88, 20)
        Me.txtPrecoVenda.TabIndex = 5
        Me.txtPrecoVenda.Text = "2.000,00"
        '
        'txtPrecoCompra
        '
        Me.txtPrecoCompra.AutoCompletar = TextoNumerico.SimNao.Nao
        Me.txtPrecoCompra.BackColor = System.Drawing.Color.White
        Me.txtPrecoCompra.CorDeFundo = TextoNumerico.TipoCorDeFundo.Normal
        Me.txtPrecoCompra.EnterTab = TextoNumerico.SimNao.Nao
        Me.txtPrecoCompra.Foco = TextoNumerico.TipoGotFocus.Normal
        Me.txtPrecoCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoCompra.Formatacao = TextoNumerico.TipoFormatacao.Decimal20pnts
        Me.txtPrecoCompra.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPrecoCompra.Location = New System.Drawing.Point(8, 136)
        Me.txtPrecoCompra.MaxLength = 10
        Me.txtPrecoCompra.Name = "txtPrecoCompra"
        Me.txtPrecoCompra.Size = New System.Drawing.Size(80, 20)
        Me.txtPrecoCompra.TabIndex = 4
        Me.txtPrecoCompra.Text = "1.125,00"
        '
        'txtDescricaoProduto
        '
        Me.txtDescricaoProduto.AutoCompletar = TextoNumerico.SimNao.Nao
        Me.txtDescricaoProduto.BackColor = System.Drawing.Color.White
        Me.txtDescricaoProduto.CorDeFundo = TextoNumerico.TipoCorDeFundo.Normal
        Me.txtDescricaoProduto.EnterTab = TextoNumerico.SimNao.Nao
        Me.txtDescricaoProduto.Foco = TextoNumerico.TipoGotFocus.Normal
        Me.txtDescricaoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtDescricaoProduto.Formatacao = TextoNumerico.TipoFormatacao.Normal
        Me.txtDescricaoProduto.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDescricaoProduto.Location = New System.Drawing.Point(256, 96)
        Me.txtDescricaoProduto.MaxLength = 100
        Me.txtDescricaoProduto.Name = "txtDescricaoProduto"
        Me.txtDescricaoProduto.Size = New System.Drawing.Size(216, 20)
        Me.txtDescricaoProduto.TabIndex = 3
        Me.txtDescricaoProduto.Tag = "OBRIGATORIO"
        Me.txtDescricaoProduto.Text = "PRODUTO TESTE 02"
        '
        'lblPrecoCompra
        '
        Me.lblPrecoCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrecoCompra.Location = New System.Drawing.Point(8, 120)
        Me.lblPrecoCompra.Name = "lblPrecoCompra"
        Me.lblPrecoCompra.Size = New System.Drawing.Size(72, 12)
        Me.lblPrecoCompra.TabIndex = 54
        Me.lblPrecoCompra.Text = "Preço Custo"
        Me.lblPrecoCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbLocalImpressao
        '
        Me.cbLocalImpressao.BackColor = System.Drawing.Color.White
        Me.cbLocalImpressao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLocalImpressao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLocalImpressao.ForeColor = System.Drawing.Color.Navy
        Me.cbLocalImpressao.Items.AddRange(New Object() {"NENHUM", "COZINHA", "BAR", "COPA", "COPA 2", "COPA 3", "COPA 4", "COPA 5", "COPA 6", "COPA 7", "COPA 8", "COPA 9", "COPA 10"})
        Me.cbLocalImpressao.Location = New System.Drawing.Point(256, 216)
        Me.cbLocalImpressao.Name = "cbLocalImpressao"
        Me.cbLocalImpressao.Size = New System.Drawing.Size(216, 21)
        Me.cbLocalImpressao.TabIndex = 11
        '
        'lblLocalImpressao
        '
        Me.lblLocalImpressao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLocalImpressao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalImpressao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLocalImpressao.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLocalImpressao.Location = New System.Drawing.Point(256, 200)
        Me.lblLocalImpressao.Name = "lblLocalImpressao"
        Me.lblLocalImpressao.Size = New System.Drawing.Size(98, 16)
        Me.lblLocalImpressao.TabIndex = 16
        Me.lblLocalImpressao.Text = "Local Impressão"
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.AutoCompletar = TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = TextoNumerico.TipoCorDeFundo.Normal
        Me.txtCodigoProduto.EnterTab = TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.Foco = TextoNumerico.TipoGotFocus.Normal
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = TextoNumerico.TipoFormatacao.Inteiro14Digitos
        Me.txtCodigoProduto.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCodigoProduto.Location = New System.Drawing.Point(8, 56)
        Me.txtCodigoProduto.MaxLength = 14
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.ReadOnly = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(136, 20)
        Me.txtCodigoProduto.TabIndex = 0
        Me.txtCodigoProduto.Text = "1564"
        '
        'txtFornecedor
        '
        Me.txtFornecedor.AutoCompletar = TextoNumerico.SimNao.Nao
        Me.txtFornecedor.BackColor = System.Drawing.Color.White
        Me.txtFornecedor.CorDeFundo = TextoNumerico.TipoCorDeFundo.Normal
        Me.txtFornecedor.EnterTab = TextoNumerico.SimNao.Nao
        Me.txtFornecedor.Foco = TextoNumerico.TipoGotFocus.Normal
        Me.txtFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtFornecedor.Formatacao = TextoNumerico.TipoFormatacao.Normal
        Me.txtFornecedor.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtFornecedor.Location = New System.Drawing.Point(8, 216)
        Me.txtFornecedor.MaxLength = 100
        Me.txtFornecedor.Name = "txtFornecedor"
        Me.txtFornecedor.ReadOnly = True
        Me.txtFornecedor.Size = New System.Drawing.Size(224, 20)
        Me.txtFornecedor.TabIndex = 10
        Me.txtFornecedor.Text = ""
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(10, 320)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(484, 176)
        Me.GridControl2.TabIndex = 2
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigoProduto, Me.ColunaNomeProduto, Me.ColunaGrupo, Me.ColunaSubgrupo, Me.ColunaEstoque, Me.ColunaPreco})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCodigoProduto, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigoProduto
        '
        Me.ColunaCodigoProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoProduto.Caption = "Código"
        Me.ColunaCodigoProduto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCodigoProduto.FieldName = "Código Produto"
        Me.ColunaCodigoProduto.Name = "ColunaCodigoProduto"
        Me.ColunaCodigoProduto.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoProduto.OptionsColumn.AllowMove = False
        Me.ColunaCodigoProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaCodigoProduto.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoProduto.OptionsFilter.AllowFilter = False
        Me.ColunaCodigoProduto.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColunaCodigoProduto.Visible = True
        Me.ColunaCodigoProduto.VisibleIndex = 0
        Me.ColunaCodigoProduto.Width = 72
        '
        'ColunaNomeProduto
        '
        Me.ColunaNomeProduto.Caption = "Produto"
        Me.ColunaNomeProduto.FieldName = "Nome Produto"
        Me.ColunaNomeProduto.Name = "ColunaNomeProduto"
        Me.ColunaNomeProduto.OptionsColumn.AllowEdit = False
        Me.ColunaNomeProduto.OptionsColumn.AllowMove = False
        Me.ColunaNomeProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaNomeProduto.OptionsColumn.ReadOnly = True
        Me.ColunaNomeProduto.OptionsFilter.AllowFilter = False
        Me.ColunaNomeProduto.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Me.ColunaNomeProduto.Visible = True
        Me.ColunaNomeProduto.VisibleIndex = 1
        Me.ColunaNomeProduto.Width = 125
        '
        'ColunaGrupo
        '
        Me.ColunaGrupo.Caption = "Grupo"
        Me.ColunaGrupo.FieldName = "Grupo"
        Me.ColunaGrupo.Name = "ColunaGrupo"
        Me.ColunaGrupo.OptionsColumn.AllowEdit = False
        Me.ColunaGrupo.OptionsColumn.AllowMove = False
        Me.ColunaGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaGrupo.OptionsColumn.ReadOnly = True
        Me.ColunaGrupo.OptionsFilter.AllowFilter = False
        Me.ColunaGrupo.Visible = True
        Me.ColunaGrupo.VisibleIndex = 2
        Me.ColunaGrupo.Width = 83
        '
        'ColunaSubgrupo
        '
        Me.ColunaSubgrupo.Caption = "Subgrupo"
        Me.ColunaSubgrupo.FieldName = "Subgrupo"
        Me.ColunaSubgrupo.Name = "ColunaSubgrupo"
        Me.ColunaSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColunaSubgrupo.OptionsColumn.AllowMove = False
        Me.ColunaSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColunaSubgrupo.OptionsFilter.AllowFilter = False
        Me.ColunaSubgrupo.Visible = True
        Me.ColunaSubgrupo.VisibleIndex = 3
        Me.ColunaSubgrupo.Width = 83
        '
        'ColunaEstoque
        '
        Me.ColunaEstoque.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaEstoque.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaEstoque.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaEstoque.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaEstoque.Caption = "Estoque"
        Me.ColunaEstoque.DisplayFormat.FormatString = "n3"
        Me.ColunaEstoque.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaEstoque.FieldName = "Quantidade Estoque"
        Me.ColunaEstoque.Name = "ColunaEstoque"
        Me.ColunaEstoque.OptionsColumn.AllowEdit = False
        Me.ColunaEstoque.OptionsColumn.AllowMove = False
        Me.ColunaEstoque.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaEstoque.OptionsColumn.ReadOnly = True
        Me.ColunaEstoque.OptionsFilter.AllowFilter = False
        Me.ColunaEstoque.Visible = True
        Me.ColunaEstoque.VisibleIndex = 4
        Me.ColunaEstoque.Width = 58
        '
        'ColunaPreco
        '
        Me.ColunaPreco.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaPreco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaPreco.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaPreco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaPreco.Caption = "Preço"
        Me.ColunaPreco.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaPreco.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaPreco.FieldName = "Preço Venda"
        Me.ColunaPreco.Name = "ColunaPreco"
        Me.ColunaPreco.OptionsColumn.AllowEdit = False
        Me.ColunaPreco.OptionsColumn.AllowMove = False
        Me.ColunaPreco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaPreco.OptionsColumn.ReadOnly = True
        Me.ColunaPreco.OptionsFilter.AllowFilter = False
        Me.ColunaPreco.Visible = True
        Me.ColunaPreco.VisibleIndex = 5
        Me.ColunaPreco.Width = 61
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelAjustaPreco)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelFoto)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelHappyHour)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.otlpnlPromocao)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelEntrega)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelIntegracao)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelSintegra)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPocket)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelTouch)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelEstoqueAux)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.StiOutlookPanel1)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelComposicao)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelBalanca)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelFiscal)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelGeral)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelEstoque)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelProducao)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(517, 39)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 505)
        Me.StiOutlookBarInfosProdutos.TabIndex = 1
        '
        'OutlookPanelAjustaPreco
        '
        Me.OutlookPanelAjustaPreco.Collapsed = False
        Me.OutlookPanelAjustaPreco.Controls.Add(Me.GroupBox3)
        Me.OutlookPanelAjustaPreco.Controls.Add(Me.GroupBox4)
        Me.OutlookPanelAjustaPreco.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelAjustaPreco.Location = New System.Drawing.Point(0, 352)
        Me.OutlookPanelAjustaPreco.Name = "OutlookPanelAjustaPreco"
        Me.OutlookPanelAjustaPreco.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelAjustaPreco.TabIndex = 15
        Me.OutlookPanelAjustaPreco.Text = "Ajustes Programáveis"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.txtNovoPreco)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtDataAtualizacaoPreco)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox3.Location = New System.Drawing.Point(8, 28)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(249, 80)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Preço Venda"
        '
        'txtNovoPreco
        '
        Me.txtNovoPreco.AutoCompletar = TextoNumerico.SimNao.Nao
        Me.txtNovoPreco.BackColor = System.Drawing.Color.White
        Me.txtNovoPreco.CorDeFundo = TextoNumerico.TipoCorDeFundo.Normal
        Me.txtNovoPreco.EnterTab = TextoNumerico.SimNao.Nao
        Me.txtNovoPreco.Foco = TextoNumerico.TipoGotFocus.Normal
        Me.txtNovoPreco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNovoPreco.ForeColor = System.Drawing.Color.Navy
        Me.txtNovoPreco.Formatacao = TextoNumerico.TipoFormatacao.Decimal20pnts
        Me.txtNovoPreco.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNovoPreco.Location = New System.Drawing.Point(120, 48)
        Me.txtNovoPreco.MaxLength = 10
        Me.txtNovoPreco.Name = "txtNovoPreco"
        Me.txtNovoPreco.Size = New System.Drawing.Size(80, 20)
        Me.txtNovoPreco.TabIndex = 1
        Me.txtNovoPreco.Text = "2.000,00"
        Me.txtNovoPreco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(16, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(106, 16)
        Me.Label15.TabIndex = 57
        Me.Label15.Text = "Novo Preço Venda"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAtualizacaoPreco
        '
        Me.txtDataAtualizacaoPreco.AutoCompletar = TextoNumerico.SimNao.Sim
        Me.txtDataAtualizacaoPreco.BackColor = System.Drawing.Color.White
        Me.txtDataAtualizacaoPreco.CorDeFundo = TextoNumerico.TipoCorDeFundo.Normal
        Me.txtDataAtualizacaoPreco.EnterTab = TextoNumerico.SimNao.Nao
        Me.txtDataAtualizacaoPreco.Foco = TextoNumerico.TipoGotFocus.Normal
        Me.txtDataAtualizacaoPreco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacaoPreco.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacaoPreco.Formatacao = TextoNumerico.TipoFormatacao.Data
        Me.txtDataAtualizacaoPreco.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDataAtualizacaoPreco.Location = New System.Drawing.Point(120, 21)
        Me.txtDataAtualizacaoPreco.MaxLength = 10
        Me.txtDataAtualizacaoPreco.Name = "txtDataAtualizacaoPreco"
        Me.txtDataAtualizacaoPreco.Size = New System.Drawing.Size(80, 20)
        Me.txtDataAtualizacaoPreco.TabIndex = 0
        Me.txtDataAtualizacaoPreco.Text = "10/10/2008"
        Me.txtDataAtualizacaoPreco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(16, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 16)
        Me.Label14.TabIndex = 55
        Me.Label14.Text = "Data Atualização"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.txtDataAtualizacaoNaoExibirnoCardapio)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.chkAtualizacaoNaoExibirCardapio)
        Me.GroupBox4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox4.Location = New System.Drawing.Point(8, 116)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(249, 80)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Não Exibir no Cardápio"
        '
        'txtDataAtualizacaoNaoExibirnoCardapio
        '
        Me.txtDataAtualizacaoNaoExibirnoCardapio.AutoCompletar = TextoNumerico.SimNao.Sim
        Me.txtDataAtualizacaoNaoExibirnoCardapio.BackColor = System.Drawing.Color.White
        Me.txtDataAtualizacaoNaoExibirnoCardapio.CorDeFundo = TextoNumerico.TipoCorDeFundo.Normal
        Me.txtDataAtualizacaoNaoExibirnoCardapio.EnterTab = TextoNumerico.SimNao.Nao
        Me.txtDataAtualizacaoNaoExibirnoCardapio.Foco = TextoNumerico.TipoGotFocus.Normal
        Me.txtDataAtualizacaoNaoExibirnoCardapio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacaoNaoExibirnoCardapio.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacaoNaoExibirnoCardapio.Formatacao = TextoNumerico.TipoFormatacao.Data
        Me.txtDataAtualizacaoNaoExibirnoCardapio.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDataAtualizacaoNaoExibirnoCardapio.Location = New System.Drawing.Point(120, 24)
        Me.txtDataAtualizacaoNaoExibirnoCardapio.MaxLength = 10
        Me.txtDataAtualizacaoNaoExibirnoCardapio.Name = "txtDataAtualizacaoNaoExibirnoCardapio"
        Me.txtDataAtualizacaoNaoExibirnoCardapio.Size = New System.Drawing.Size(80, 20)
        Me.txtDataAtualizacaoNaoExibirnoCardapio.TabIndex = 0
        Me.txtDataAtualizacaoNaoExibirnoCardapio.Text = "10/10/2008"
        Me.txtDataAtualizacaoNaoExibirnoCardapio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(16, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(96, 16)
        Me.Label19.TabIndex = 55
        Me.Label19.Text = "Data Atualização"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAtualizacaoNaoExibirCardapio
        '
        Me.chkAtualizacaoNaoExibirCardapio.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkAtualizacaoNaoExibirCardapio.ForeColor = System.Drawing.Color.Navy
        Me.chkAtualizacaoNaoExibirCardapio.Image = Nothing
        Me.chkAtualizacaoNaoExibirCardapio.Location = New System.Drawing.Point(16, 48)
        Me.chkAtualizacaoNaoExibirCardapio.Name = "chkAtualizacaoNaoExibirCardapio"
    End Sub

#End Region

End Class
