Partial Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        '
        'Label15
        '
        Me.Label15.Text = "Novo Preço Venda"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAtualizacaoPreco
        '
        Me.txtDataAtualizacaoPreco.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDataAtualizacaoPreco.BackColor = System.Drawing.Color.White
        Me.txtDataAtualizacaoPreco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preto
        Me.txtDataAtualizacaoPreco.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataAtualizacaoPreco.Foco = Controles.TextoNumerico.TipoGotFocus.NumeroInteiro
        Me.txtDataAtualizacaoPreco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacaoPreco.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacaoPreco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataAtualizacaoPreco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoApp
        Me.txtDataAtualizacaoPreco.Location = New System.Drawing.Point(120, 21)
        Me.txtDataAtualizacaoPreco.MaxLength = 10
        Me.txtDataAtualizacaoPreco.MostrarMensagem = True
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
        Me.GroupBox4.Size = New System.Drawing.Size(231, 80)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Não Exibir no Cardápio"
        '
        'txtDataAtualizacaoNaoExibirnoCardapio
        '
        Me.txtDataAtualizacaoNaoExibirnoCardapio.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDataAtualizacaoNaoExibirnoCardapio.BackColor = System.Drawing.Color.White
        Me.txtDataAtualizacaoNaoExibirnoCardapio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preto
        Me.txtDataAtualizacaoNaoExibirnoCardapio.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataAtualizacaoNaoExibirnoCardapio.Foco = Controles.TextoNumerico.TipoGotFocus.NumeroInteiro
        Me.txtDataAtualizacaoNaoExibirnoCardapio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacaoNaoExibirnoCardapio.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacaoNaoExibirnoCardapio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataAtualizacaoNaoExibirnoCardapio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoApp
        Me.txtDataAtualizacaoNaoExibirnoCardapio.Location = New System.Drawing.Point(120, 24)
        Me.txtDataAtualizacaoNaoExibirnoCardapio.MaxLength = 10
        Me.txtDataAtualizacaoNaoExibirnoCardapio.MostrarMensagem = True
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
        Me.chkAtualizacaoNaoExibirCardapio.Size = New System.Drawing.Size(136, 24)
        Me.chkAtualizacaoNaoExibirCardapio.TabIndex = 1
        Me.chkAtualizacaoNaoExibirCardapio.Text = "Não Exibir no Cardápio"
        Me.chkAtualizacaoNaoExibirCardapio.UseVisualStyleBackColor = False
        '
        'OutlookPanelFoto
        '
        Me.OutlookPanelFoto.Collapsed = False
        Me.OutlookPanelFoto.Controls.Add(Me.PctProduto)
        Me.OutlookPanelFoto.Controls.Add(Me.GridControl1)
        Me.OutlookPanelFoto.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelFoto.Location = New System.Drawing.Point(0, 2120)
        Me.OutlookPanelFoto.Name = "OutlookPanelFoto"
        Me.OutlookPanelFoto.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelFoto.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelFoto.TabIndex = 18
        Me.OutlookPanelFoto.Text = "Foto"
        '
        'PctProduto
        '
        Me.PctProduto.BackColor = System.Drawing.Color.White
        Me.PctProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PctProduto.Location = New System.Drawing.Point(2, 22)
        Me.PctProduto.Name = "PctProduto"
        Me.PctProduto.Size = New System.Drawing.Size(249, 0)
        Me.PctProduto.TabIndex = 496
        Me.PctProduto.TabStop = False
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(10, 31)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(230, 185)
        Me.GridControl1.TabIndex = 7
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFoto})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'colFoto
        '
        Me.colFoto.Caption = "Foto"
        Me.colFoto.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.colFoto.FieldName = "Foto"
        Me.colFoto.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colFoto.Name = "colFoto"
        Me.colFoto.Visible = True
        Me.colFoto.VisibleIndex = 0
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemPictureEdit1.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.Image
        Me.RepositoryItemPictureEdit1.ShowMenu = False
        '
        'OutlookPanelHappyHour
        '
        Me.OutlookPanelHappyHour.Collapsed = False
        Me.OutlookPanelHappyHour.Controls.Add(Me.gcItensHappyHour)
        Me.OutlookPanelHappyHour.Controls.Add(Me.chkProdutoHappyHour)
        Me.OutlookPanelHappyHour.Controls.Add(Me.chkAbateProdutoHappyHour)
        Me.OutlookPanelHappyHour.Controls.Add(Me.txtCodigoHappyHour)
        Me.OutlookPanelHappyHour.Controls.Add(Me.Label11)
        Me.OutlookPanelHappyHour.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelHappyHour.Location = New System.Drawing.Point(0, 2098)
        Me.OutlookPanelHappyHour.Name = "OutlookPanelHappyHour"
        Me.OutlookPanelHappyHour.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelHappyHour.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelHappyHour.TabIndex = 14
        Me.OutlookPanelHappyHour.Text = "Happy Hour"
        '
        'gcItensHappyHour
        '
        Me.gcItensHappyHour.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcItensHappyHour.Location = New System.Drawing.Point(4, 24)
        Me.gcItensHappyHour.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcItensHappyHour.MainView = Me.GridView9
        Me.gcItensHappyHour.Name = "gcItensHappyHour"
        Me.gcItensHappyHour.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox5})
        Me.gcItensHappyHour.Size = New System.Drawing.Size(261, 94)
        Me.gcItensHappyHour.TabIndex = 181
        Me.gcItensHappyHour.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView9, Me.GridView10})
        '
        'GridView9
        '
        Me.GridView9.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView9.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView9.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView9.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView9.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView9.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView9.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView9.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView9.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView9.Appearance.Empty.Options.UseBackColor = True
        Me.GridView9.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView9.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView9.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView9.Appearance.EvenRow.Options.UseFont = True
        Me.GridView9.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView9.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView9.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView9.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView9.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView9.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView9.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView9.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView9.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView9.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView9.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView9.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView9.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView9.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView9.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView9.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView9.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView9.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView9.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView9.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView9.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView9.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView9.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView9.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView9.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView9.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView9.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView9.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView9.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView9.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView9.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView9.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView9.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView9.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView9.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView9.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView9.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView9.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView9.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView9.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView9.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView9.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView9.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView9.Appearance.GroupRow.Options.UseFont = True
        Me.GridView9.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView9.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView9.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView9.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView9.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView9.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView9.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView9.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView9.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView9.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView9.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView9.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView9.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView9.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView9.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView9.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView9.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView9.Appearance.OddRow.Options.UseFont = True
        Me.GridView9.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView9.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView9.Appearance.Preview.Options.UseBackColor = True
        Me.GridView9.Appearance.Preview.Options.UseForeColor = True
        Me.GridView9.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView9.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView9.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.Row.Options.UseBackColor = True
        Me.GridView9.Appearance.Row.Options.UseFont = True
        Me.GridView9.Appearance.Row.Options.UseForeColor = True
        Me.GridView9.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView9.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView9.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView9.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView9.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView9.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView9.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView9.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcCodigo, Me.gcProduto, Me.gcDtInicio, Me.gcDtTermino})
        Me.GridView9.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView9.GridControl = Me.gcItensHappyHour
        Me.GridView9.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView9.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridView9.GroupRowHeight = 0
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView9.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView9.OptionsNavigation.UseTabKey = False
        Me.GridView9.OptionsPrint.PrintDetails = True
        Me.GridView9.OptionsPrint.PrintFilterInfo = True
        Me.GridView9.OptionsPrint.PrintPreview = True
        Me.GridView9.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView9.OptionsView.EnableAppearanceOddRow = True
        Me.GridView9.OptionsView.ShowFooter = True
        Me.GridView9.OptionsView.ShowGroupPanel = False
        Me.GridView9.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView9.OptionsView.ShowIndicator = False
        Me.GridView9.PaintStyleName = "Style3D"
        Me.GridView9.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcProduto, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gcCodigo
        '
        Me.gcCodigo.Caption = "Cod"
        Me.gcCodigo.FieldName = "CodigoProduto"
        Me.gcCodigo.Name = "gcCodigo"
        Me.gcCodigo.Visible = True
        Me.gcCodigo.VisibleIndex = 0
        Me.gcCodigo.Width = 30
        '
        'gcProduto
        '
        Me.gcProduto.AppearanceCell.Options.UseTextOptions = True
        Me.gcProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gcProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.gcProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gcProduto.Caption = "Produto"
        Me.gcProduto.FieldName = "NomeProduto"
        Me.gcProduto.Name = "gcProduto"
        Me.gcProduto.OptionsColumn.AllowEdit = False
        Me.gcProduto.OptionsColumn.AllowFocus = False
        Me.gcProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcProduto.OptionsColumn.ReadOnly = True
        Me.gcProduto.OptionsFilter.AllowFilter = False
        Me.gcProduto.Visible = True
        Me.gcProduto.VisibleIndex = 1
        Me.gcProduto.Width = 104
        '
        'gcDtInicio
        '
        Me.gcDtInicio.AppearanceCell.Options.UseTextOptions = True
        Me.gcDtInicio.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcDtInicio.AppearanceHeader.Options.UseTextOptions = True
        Me.gcDtInicio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcDtInicio.Caption = "Inicio"
        Me.gcDtInicio.FieldName = "DataInicio"
        Me.gcDtInicio.Name = "gcDtInicio"
        Me.gcDtInicio.OptionsColumn.AllowEdit = False
        Me.gcDtInicio.OptionsColumn.AllowFocus = False
        Me.gcDtInicio.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcDtInicio.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcDtInicio.OptionsColumn.ReadOnly = True
        Me.gcDtInicio.OptionsFilter.AllowFilter = False
        Me.gcDtInicio.Visible = True
        Me.gcDtInicio.VisibleIndex = 2
        Me.gcDtInicio.Width = 56
        '
        'gcDtTermino
        '
        Me.gcDtTermino.Caption = "Término"
        Me.gcDtTermino.FieldName = "DataTermino"
        Me.gcDtTermino.Name = "gcDtTermino"
        Me.gcDtTermino.Visible = True
        Me.gcDtTermino.VisibleIndex = 3
        Me.gcDtTermino.Width = 51
        '
        'RepositoryItemImageComboBox5
        '
        Me.RepositoryItemImageComboBox5.AutoHeight = False
        Me.RepositoryItemImageComboBox5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox5.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox5.Name = "RepositoryItemImageComboBox5"
        '
        'GridView10
        '
        Me.GridView10.GridControl = Me.gcItensHappyHour
        Me.GridView10.Name = "GridView10"
        '
        'chkProdutoHappyHour
        '
        Me.chkProdutoHappyHour.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkProdutoHappyHour.ForeColor = System.Drawing.Color.Navy
        Me.chkProdutoHappyHour.Image = Nothing
        Me.chkProdutoHappyHour.Location = New System.Drawing.Point(8, 118)
        Me.chkProdutoHappyHour.Name = "chkProdutoHappyHour"
        Me.chkProdutoHappyHour.Size = New System.Drawing.Size(136, 24)
        Me.chkProdutoHappyHour.TabIndex = 0
        Me.chkProdutoHappyHour.Text = " Produto Happy Hour"
        Me.chkProdutoHappyHour.UseVisualStyleBackColor = False
        '
        'chkAbateProdutoHappyHour
        '
        Me.chkAbateProdutoHappyHour.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkAbateProdutoHappyHour.ForeColor = System.Drawing.Color.Navy
        Me.chkAbateProdutoHappyHour.Image = Nothing
        Me.chkAbateProdutoHappyHour.Location = New System.Drawing.Point(8, 138)
        Me.chkAbateProdutoHappyHour.Name = "chkAbateProdutoHappyHour"
        Me.chkAbateProdutoHappyHour.Size = New System.Drawing.Size(168, 24)
        Me.chkAbateProdutoHappyHour.TabIndex = 1
        Me.chkAbateProdutoHappyHour.Text = " Abate Produto Happy Hour"
        Me.chkAbateProdutoHappyHour.UseVisualStyleBackColor = False
        '
        'txtCodigoHappyHour
        '
        Me.txtCodigoHappyHour.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoHappyHour.BackColor = System.Drawing.Color.White
        Me.txtCodigoHappyHour.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preto
        Me.txtCodigoHappyHour.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoHappyHour.Foco = Controles.TextoNumerico.TipoGotFocus.NumeroInteiro
        Me.txtCodigoHappyHour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoHappyHour.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoHappyHour.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoHappyHour.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoApp
        Me.txtCodigoHappyHour.Location = New System.Drawing.Point(112, 164)
        Me.txtCodigoHappyHour.MaxLength = 13
        Me.txtCodigoHappyHour.MostrarMensagem = True
        Me.txtCodigoHappyHour.Name = "txtCodigoHappyHour"
        Me.txtCodigoHappyHour.Size = New System.Drawing.Size(104, 20)
        Me.txtCodigoHappyHour.TabIndex = 2
        Me.txtCodigoHappyHour.Text = "1234"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(8, 164)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 20)
        Me.Label11.TabIndex = 180
        Me.Label11.Text = "Código Happy Hour"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'otlpnlPromocao
        '
        Me.otlpnlPromocao.Collapsed = True
        Me.otlpnlPromocao.Controls.Add(Me.txtPromoHoraFim)
        Me.otlpnlPromocao.Controls.Add(Me.txtPromoHoraInicio)
        Me.otlpnlPromocao.Controls.Add(Me.Label27)
        Me.otlpnlPromocao.Controls.Add(Me.Label28)
        Me.otlpnlPromocao.Controls.Add(Me.txtPromoDataFim)
        Me.otlpnlPromocao.Controls.Add(Me.Label26)
        Me.otlpnlPromocao.Controls.Add(Me.txtPromoDataInicio)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoHabilitado)
        Me.otlpnlPromocao.Controls.Add(Me.Label25)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoSabado)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoSegunda)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoTerca)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoQuarta)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoDomingo)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoSexta)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoQuinta)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoPercentual)
        Me.otlpnlPromocao.Controls.Add(Me.txtPromoPreco)
        Me.otlpnlPromocao.Controls.Add(Me.Label29)
        Me.otlpnlPromocao.Controls.Add(Me.chkVenderEmPromocao)
        Me.otlpnlPromocao.Dock = System.Windows.Forms.DockStyle.Top
        Me.otlpnlPromocao.Location = New System.Drawing.Point(0, 1774)
        Me.otlpnlPromocao.Name = "otlpnlPromocao"
        Me.otlpnlPromocao.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.otlpnlPromocao.Size = New System.Drawing.Size(253, 324)
        Me.otlpnlPromocao.TabIndex = 13
        Me.otlpnlPromocao.Text = "Promoção"
        '
        'txtPromoHoraFim
        '
        Me.txtPromoHoraFim.EditValue = "10:30"
        Me.txtPromoHoraFim.Location = New System.Drawing.Point(72, 160)
        Me.txtPromoHoraFim.Name = "txtPromoHoraFim"
        Me.txtPromoHoraFim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoHoraFim.Properties.Appearance.Options.UseForeColor = True
        Me.txtPromoHoraFim.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPromoHoraFim.Properties.Appearance.TextOptions.HAlignment = DevExpress.[Utils].HorzAlignment.Center
        Me.txtPromoHoraFim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoHoraFim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtPromoHoraFim.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPromoHoraFim.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.[Utils].HorzAlignment.Center
        Me.txtPromoHoraFim.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoHoraFim.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtPromoHoraFim.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPromoHoraFim.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.[Utils].HorzAlignment.Center
        Me.txtPromoHoraFim.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtPromoHoraFim.Properties.Mask.EditMask = "\d?\d:\d\d"
        Me.txtPromoHoraFim.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.txtPromoHoraFim.Size = New System.Drawing.Size(56, 20)
        Me.txtPromoHoraFim.TabIndex = 5
        '
        'txtPromoHoraInicio
        '
        Me.txtPromoHoraInicio.EditValue = "10:30"
        Me.txtPromoHoraInicio.Location = New System.Drawing.Point(72, 133)
        Me.txtPromoHoraInicio.Name = "txtPromoHoraInicio"
        Me.txtPromoHoraInicio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoHoraInicio.Properties.Appearance.Options.UseForeColor = True
        Me.txtPromoHoraInicio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPromoHoraInicio.Properties.Appearance.TextOptions.HAlignment = DevExpress.[Utils].HorzAlignment.Center
        Me.txtPromoHoraInicio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoHoraInicio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtPromoHoraInicio.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPromoHoraInicio.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.[Utils].HorzAlignment.Center
        Me.txtPromoHoraInicio.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoHoraInicio.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtPromoHoraInicio.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPromoHoraInicio.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.[Utils].HorzAlignment.Center
        Me.txtPromoHoraInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtPromoHoraInicio.Properties.Mask.EditMask = "\d?\d:\d\d"
        Me.txtPromoHoraInicio.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.txtPromoHoraInicio.Size = New System.Drawing.Size(56, 20)
        Me.txtPromoHoraInicio.TabIndex = 4
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label27.Location = New System.Drawing.Point(8, 160)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 20)
        Me.Label27.TabIndex = 37
        Me.Label27.Text = "Hora Fim"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label28.Location = New System.Drawing.Point(8, 133)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(69, 20)
        Me.Label28.TabIndex = 35
        Me.Label28.Text = "Hora Início"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPromoDataFim
        '
        Me.txtPromoDataFim.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtPromoDataFim.BackColor = System.Drawing.Color.White
        Me.txtPromoDataFim.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preto
        Me.txtPromoDataFim.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPromoDataFim.Foco = Controles.TextoNumerico.TipoGotFocus.NumeroInteiro
        Me.txtPromoDataFim.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoDataFim.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtPromoDataFim.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoApp
        Me.txtPromoDataFim.Location = New System.Drawing.Point(72, 106)
        Me.txtPromoDataFim.MaxLength = 10
        Me.txtPromoDataFim.MostrarMensagem = True
        Me.txtPromoDataFim.Name = "txtPromoDataFim"
        Me.txtPromoDataFim.Size = New System.Drawing.Size(72, 21)
        Me.txtPromoDataFim.TabIndex = 3
        Me.txtPromoDataFim.Text = "10/10/2008"
        Me.txtPromoDataFim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Location = New System.Drawing.Point(8, 106)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 20)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "Data Fim"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPromoDataInicio
        '
        Me.txtPromoDataInicio.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtPromoDataInicio.BackColor = System.Drawing.Color.White
        Me.txtPromoDataInicio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preto
        Me.txtPromoDataInicio.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPromoDataInicio.Foco = Controles.TextoNumerico.TipoGotFocus.NumeroInteiro
        Me.txtPromoDataInicio.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoDataInicio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtPromoDataInicio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoApp
        Me.txtPromoDataInicio.Location = New System.Drawing.Point(72, 79)
        Me.txtPromoDataInicio.MaxLength = 10
        Me.txtPromoDataInicio.MostrarMensagem = True
        Me.txtPromoDataInicio.Name = "txtPromoDataInicio"
        Me.txtPromoDataInicio.Size = New System.Drawing.Size(72, 21)
        Me.txtPromoDataInicio.TabIndex = 2
        Me.txtPromoDataInicio.Text = "10/10/2008"
        Me.txtPromoDataInicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPromoHabilitado
        '
        Me.chkPromoHabilitado.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoHabilitado.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoHabilitado.Image = Nothing
        Me.chkPromoHabilitado.Location = New System.Drawing.Point(8, 27)
        Me.chkPromoHabilitado.Name = "chkPromoHabilitado"
        Me.chkPromoHabilitado.Size = New System.Drawing.Size(88, 24)
        Me.chkPromoHabilitado.TabIndex = 0
        Me.chkPromoHabilitado.Text = "Habilitado"
        Me.chkPromoHabilitado.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Location = New System.Drawing.Point(8, 79)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(69, 20)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "Data Início"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPromoSabado
        '
        Me.chkPromoSabado.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoSabado.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoSabado.Image = Nothing
        Me.chkPromoSabado.Location = New System.Drawing.Point(8, 262)
        Me.chkPromoSabado.Name = "chkPromoSabado"
        Me.chkPromoSabado.Size = New System.Drawing.Size(88, 24)
        Me.chkPromoSabado.TabIndex = 12
        Me.chkPromoSabado.Text = "Sábado"
        Me.chkPromoSabado.UseVisualStyleBackColor = False
        '
        'chkPromoSegunda
        '
        Me.chkPromoSegunda.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoSegunda.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoSegunda.Image = Nothing
        Me.chkPromoSegunda.Location = New System.Drawing.Point(104, 190)
        Me.chkPromoSegunda.Name = "chkPromoSegunda"
        Me.chkPromoSegunda.Size = New System.Drawing.Size(104, 24)
        Me.chkPromoSegunda.TabIndex = 7
        Me.chkPromoSegunda.Text = "Segunda Feira"
        Me.chkPromoSegunda.UseVisualStyleBackColor = False
        '
        'chkPromoTerca
        '
        Me.chkPromoTerca.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoTerca.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoTerca.Image = Nothing
        Me.chkPromoTerca.Location = New System.Drawing.Point(8, 214)
        Me.chkPromoTerca.Name = "chkPromoTerca"
        Me.chkPromoTerca.Size = New System.Drawing.Size(88, 24)
        Me.chkPromoTerca.TabIndex = 8
        Me.chkPromoTerca.Text = "Terça Feira"
        Me.chkPromoTerca.UseVisualStyleBackColor = False
        '
        'chkPromoQuarta
        '
        Me.chkPromoQuarta.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoQuarta.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoQuarta.Image = Nothing
        Me.chkPromoQuarta.Location = New System.Drawing.Point(104, 214)
        Me.chkPromoQuarta.Name = "chkPromoQuarta"
        Me.chkPromoQuarta.Size = New System.Drawing.Size(104, 24)
        Me.chkPromoQuarta.TabIndex = 9
        Me.chkPromoQuarta.Text = "Quarta Feira"
        Me.chkPromoQuarta.UseVisualStyleBackColor = False
        '
        'chkPromoDomingo
        '
        Me.chkPromoDomingo.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoDomingo.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoDomingo.Image = Nothing
        Me.chkPromoDomingo.Location = New System.Drawing.Point(8, 190)
        Me.chkPromoDomingo.Name = "chkPromoDomingo"
        Me.chkPromoDomingo.Size = New System.Drawing.Size(88, 24)
        Me.chkPromoDomingo.TabIndex = 6
        Me.chkPromoDomingo.Text = "Domingo"
        Me.chkPromoDomingo.UseVisualStyleBackColor = False
        '
        'chkPromoSexta
        '
        Me.chkPromoSexta.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoSexta.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoSexta.Image = Nothing
        Me.chkPromoSexta.Location = New System.Drawing.Point(104, 238)
        Me.chkPromoSexta.Name = "chkPromoSexta"
        Me.chkPromoSexta.Size = New System.Drawing.Size(104, 24)
        Me.chkPromoSexta.TabIndex = 11
        Me.chkPromoSexta.Text = "Sexta Feira"
        Me.chkPromoSexta.UseVisualStyleBackColor = False
        '
        'chkPromoQuinta
        '
        Me.chkPromoQuinta.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoQuinta.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoQuinta.Image = Nothing
        Me.chkPromoQuinta.Location = New System.Drawing.Point(8, 238)
        Me.chkPromoQuinta.Name = "chkPromoQuinta"
        Me.chkPromoQuinta.Size = New System.Drawing.Size(88, 24)
        Me.chkPromoQuinta.TabIndex = 10
        Me.chkPromoQuinta.Text = "Quinta Feira"
        Me.chkPromoQuinta.UseVisualStyleBackColor = False
        '
        'chkPromoPercentual
        '
        Me.chkPromoPercentual.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoPercentual.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoPercentual.Image = Nothing
        Me.chkPromoPercentual.Location = New System.Drawing.Point(8, 298)
        Me.chkPromoPercentual.Name = "chkPromoPercentual"
        Me.chkPromoPercentual.Size = New System.Drawing.Size(160, 24)
        Me.chkPromoPercentual.TabIndex = 13
        Me.chkPromoPercentual.Text = "Promoção Percentual"
        Me.chkPromoPercentual.UseVisualStyleBackColor = False
        '
        'txtPromoPreco
        '
        Me.txtPromoPreco.Anterior = Nothing
        Me.txtPromoPreco.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtPromoPreco.BackColor = System.Drawing.Color.White
        Me.txtPromoPreco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Preto
        Me.txtPromoPreco.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPromoPreco.Foco = Controles.TextoNumerico.TipoGotFocus.NumeroReal
        Me.txtPromoPreco.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoPreco.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasas
        Me.txtPromoPreco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoApp
        Me.txtPromoPreco.Location = New System.Drawing.Point(72, 52)
        Me.txtPromoPreco.MaxLength = 10
        Me.txtPromoPreco.MostrarMensagem = True
        Me.txtPromoPreco.Name = "txtPromoPreco"
        Me.txtPromoPreco.NovoValor = Nothing
        Me.txtPromoPreco.Size = New System.Drawing.Size(56, 21)
        Me.txtPromoPreco.TabIndex = 1
        Me.txtPromoPreco.Text = "0.00"
        Me.txtPromoPreco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPromoPreco.Valor = Nothing
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Location = New System.Drawing.Point(8, 52)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 20)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Preço"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkVenderEmPromocao
        '
        Me.chkVenderEmPromocao.BackColor = System.Drawing.Color.Transparent
        Me.chkVenderEmPromocao.ForeColor = System.Drawing.Color.Navy
        Me.chkVenderEmPromocao.Image = Nothing
        Me.chkVenderEmPromocao.Location = New System.Drawing.Point(8, 298)
        Me.chkVenderEmPromocao.Name = "chkVenderEmPromocao"
        Me.chkVenderEmPromocao.Size = New System.Drawing.Size(152, 24)
        Me.chkVenderEmPromocao.TabIndex = 40
        Me.chkVenderEmPromocao.Text = "Vender Em Promoção"
        Me.chkVenderEmPromocao.UseVisualStyleBackColor = False
        '
        'FRM_Cadastro_Produtos_Servicos
        '
        Me.ClientSize = New System.Drawing.Size(721, 651)
        Me.Name = "FRM_Cadastro_Produtos_Servicos"

    End Sub

End Class
