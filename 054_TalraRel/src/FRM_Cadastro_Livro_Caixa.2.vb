Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.txtFornecedor_Credor.Name = "txtFornecedor_Credor"
        Me.txtFornecedor_Credor.Size = New System.Drawing.Size(320, 20)
        Me.txtFornecedor_Credor.TabIndex = 7
        Me.txtFornecedor_Credor.Tag = "OBRIGATORIO"
        '
        'lblFornecedor_Credor
        '
        Me.lblFornecedor_Credor.BackColor = System.Drawing.Color.Transparent
        Me.lblFornecedor_Credor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFornecedor_Credor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFornecedor_Credor.Location = New System.Drawing.Point(16, 128)
        Me.lblFornecedor_Credor.Name = "lblFornecedor_Credor"
        Me.lblFornecedor_Credor.Size = New System.Drawing.Size(120, 12)
        Me.lblFornecedor_Credor.TabIndex = 238
        Me.lblFornecedor_Credor.Text = "Fornecedor / Credor"
        Me.lblFornecedor_Credor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlanoContas2
        '
        Me.txtPlanoContas2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas2.BackColor = System.Drawing.Color.White
        Me.txtPlanoContas2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtPlanoContas2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas2.Foco = Controles.TextoNumerico.TipoGotFocus.TodoTexto
        Me.txtPlanoContas2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlanoContas2.ForeColor = System.Drawing.Color.Navy
        Me.txtPlanoContas2.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormato
        Me.txtPlanoContas2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nao
        Me.txtPlanoContas2.Location = New System.Drawing.Point(384, 104)
        Me.txtPlanoContas2.MaxLength = 100
        Me.txtPlanoContas2.MostrarMensagem = True
        Me.txtPlanoContas2.Name = "txtPlanoContas2"
        Me.txtPlanoContas2.ReadOnly = True
        Me.txtPlanoContas2.Size = New System.Drawing.Size(320, 20)
        Me.txtPlanoContas2.TabIndex = 6
        Me.txtPlanoContas2.Tag = "OBRIGATORIO"
        Me.txtPlanoContas2.Text = "DINHEIRO"
        '
        'lblPlanoContas2
        '
        Me.lblPlanoContas2.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanoContas2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlanoContas2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanoContas2.Location = New System.Drawing.Point(384, 88)
        Me.lblPlanoContas2.Name = "lblPlanoContas2"
        Me.lblPlanoContas2.Size = New System.Drawing.Size(128, 12)
        Me.lblPlanoContas2.TabIndex = 236
        Me.lblPlanoContas2.Text = "Plano de Contas 2"
        Me.lblPlanoContas2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlanoContas1
        '
        Me.txtPlanoContas1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas1.BackColor = System.Drawing.Color.White
        Me.txtPlanoContas1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtPlanoContas1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas1.Foco = Controles.TextoNumerico.TipoGotFocus.TodoTexto
        Me.txtPlanoContas1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlanoContas1.ForeColor = System.Drawing.Color.Navy
        Me.txtPlanoContas1.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormato
        Me.txtPlanoContas1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nao
        Me.txtPlanoContas1.Location = New System.Drawing.Point(16, 104)
        Me.txtPlanoContas1.MaxLength = 100
        Me.txtPlanoContas1.MostrarMensagem = True
        Me.txtPlanoContas1.Name = "txtPlanoContas1"
        Me.txtPlanoContas1.ReadOnly = True
        Me.txtPlanoContas1.Size = New System.Drawing.Size(320, 20)
        Me.txtPlanoContas1.TabIndex = 5
        Me.txtPlanoContas1.Tag = "OBRIGATORIO"
        Me.txtPlanoContas1.Text = "ENTRADAS"
        '
        'lblPlanoContas1
        '
        Me.lblPlanoContas1.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanoContas1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlanoContas1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanoContas1.Location = New System.Drawing.Point(16, 88)
        Me.lblPlanoContas1.Name = "lblPlanoContas1"
        Me.lblPlanoContas1.Size = New System.Drawing.Size(112, 12)
        Me.lblPlanoContas1.TabIndex = 234
        Me.lblPlanoContas1.Text = "Plano de Contas 1"
        Me.lblPlanoContas1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEntrada
        '
        Me.txtEntrada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEntrada.BackColor = System.Drawing.Color.White
        Me.txtEntrada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtEntrada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEntrada.Foco = Controles.TextoNumerico.TipoGotFocus.TodoTexto
        Me.txtEntrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntrada.ForeColor = System.Drawing.Color.Navy
        Me.txtEntrada.Formatacao = Controles.TextoNumerico.TipoFormatacao.DecimalPositivo
        Me.txtEntrada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nao
        Me.txtEntrada.Location = New System.Drawing.Point(384, 64)
        Me.txtEntrada.MaxLength = 12
        Me.txtEntrada.MostrarMensagem = True
        Me.txtEntrada.Name = "txtEntrada"
        Me.txtEntrada.Size = New System.Drawing.Size(136, 20)
        Me.txtEntrada.TabIndex = 3
        Me.txtEntrada.Tag = "OBRIGATORIO"
        Me.txtEntrada.Text = "100,00"
        '
        'lblDataEmissao
        '
        Me.lblDataEmissao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataEmissao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataEmissao.Location = New System.Drawing.Point(200, 48)
        Me.lblDataEmissao.Name = "lblDataEmissao"
        Me.lblDataEmissao.Size = New System.Drawing.Size(104, 12)
        Me.lblDataEmissao.TabIndex = 232
        Me.lblDataEmissao.Text = "Data Vencimento"
        Me.lblDataEmissao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataLancamento
        '
        Me.lblDataLancamento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataLancamento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataLancamento.Location = New System.Drawing.Point(16, 48)
        Me.lblDataLancamento.Name = "lblDataLancamento"
        Me.lblDataLancamento.Size = New System.Drawing.Size(104, 14)
        Me.lblDataLancamento.TabIndex = 230
        Me.lblDataLancamento.Text = "Data Lançamento"
        Me.lblDataLancamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEntrada
        '
        Me.lblEntrada.BackColor = System.Drawing.Color.Transparent
        Me.lblEntrada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntrada.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEntrada.Location = New System.Drawing.Point(384, 48)
        Me.lblEntrada.Name = "lblEntrada"
        Me.lblEntrada.Size = New System.Drawing.Size(72, 12)
        Me.lblEntrada.TabIndex = 228
        Me.lblEntrada.Text = "Entrada"
        Me.lblEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Controls.Add(Me.GBoxCadastro)
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(736, 659)
        Me.PanelControl1.TabIndex = 0
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(16, 544)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemLookUpEdit2})
        Me.GridControl2.Size = New System.Drawing.Size(560, 40)
        Me.GridControl2.TabIndex = 460
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView4})
        Me.GridControl2.Visible = False
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseFont = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Red
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseFont = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col2_Controle, Me.Col2_Compensado, Me.Col2_DtLcto, Me.Col2_DtEmissao, Me.Col2_Entrada, Me.Col2_Saida, Me.Col2_Saldo, Me.Col2_PL1, Me.Col2_PL2, Me.Col2_Historico1, Me.Col2_Cheque})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.GridControl = Me.GridControl2
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.GridView1.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col2_Controle, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col2_Controle
        '
        Me.Col2_Controle.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Controle.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_Controle.AppearanceCell.Options.UseFont = True
        Me.Col2_Controle.AppearanceCell.Options.UseForeColor = True
        Me.Col2_Controle.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_Controle.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col2_Controle.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Controle.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_Controle.AppearanceHeader.Options.UseFont = True
        Me.Col2_Controle.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_Controle.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_Controle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col2_Controle.Caption = "Controle"
        Me.Col2_Controle.FieldName = "Controle"
        Me.Col2_Controle.Name = "Col2_Controle"
        Me.Col2_Controle.OptionsColumn.AllowEdit = False
        Me.Col2_Controle.OptionsColumn.AllowFocus = False
        Me.Col2_Controle.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Controle.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_Controle.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Controle.OptionsColumn.ReadOnly = True
        Me.Col2_Controle.OptionsFilter.AllowAutoFilter = False
        Me.Col2_Controle.OptionsFilter.AllowFilter = False
        Me.Col2_Controle.Visible = True
        Me.Col2_Controle.VisibleIndex = 0
        Me.Col2_Controle.Width = 70
        '
        'Col2_Compensado
        '
        Me.Col2_Compensado.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Compensado.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_Compensado.AppearanceCell.Options.UseFont = True
        Me.Col2_Compensado.AppearanceCell.Options.UseForeColor = True
        Me.Col2_Compensado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Compensado.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_Compensado.AppearanceHeader.Options.UseFont = True
        Me.Col2_Compensado.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_Compensado.Caption = "Comp."
        Me.Col2_Compensado.FieldName = "Compensado"
        Me.Col2_Compensado.Name = "Col2_Compensado"
        Me.Col2_Compensado.OptionsColumn.AllowEdit = False
        Me.Col2_Compensado.OptionsColumn.AllowFocus = False
        Me.Col2_Compensado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Compensado.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_Compensado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Compensado.OptionsColumn.ReadOnly = True
        Me.Col2_Compensado.OptionsFilter.AllowAutoFilter = False
        Me.Col2_Compensado.OptionsFilter.AllowFilter = False
        Me.Col2_Compensado.Visible = True
        Me.Col2_Compensado.VisibleIndex = 1
        Me.Col2_Compensado.Width = 50
        '
        'Col2_DtLcto
        '
        Me.Col2_DtLcto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_DtLcto.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_DtLcto.AppearanceCell.Options.UseFont = True
        Me.Col2_DtLcto.AppearanceCell.Options.UseForeColor = True
        Me.Col2_DtLcto.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_DtLcto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col2_DtLcto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_DtLcto.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_DtLcto.AppearanceHeader.Options.UseFont = True
        Me.Col2_DtLcto.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_DtLcto.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_DtLcto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col2_DtLcto.Caption = "Lançamento"
        Me.Col2_DtLcto.DisplayFormat.FormatString = "d"
        Me.Col2_DtLcto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Col2_DtLcto.FieldName = "Data Lançamento"
        Me.Col2_DtLcto.Name = "Col2_DtLcto"
        Me.Col2_DtLcto.OptionsColumn.AllowEdit = False
        Me.Col2_DtLcto.OptionsColumn.AllowFocus = False
        Me.Col2_DtLcto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_DtLcto.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_DtLcto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_DtLcto.OptionsColumn.ReadOnly = True
        Me.Col2_DtLcto.OptionsFilter.AllowAutoFilter = False
        Me.Col2_DtLcto.OptionsFilter.AllowFilter = False
        Me.Col2_DtLcto.Visible = True
        Me.Col2_DtLcto.VisibleIndex = 2
        Me.Col2_DtLcto.Width = 85
        '
        'Col2_DtEmissao
        '
        Me.Col2_DtEmissao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_DtEmissao.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_DtEmissao.AppearanceCell.Options.UseFont = True
        Me.Col2_DtEmissao.AppearanceCell.Options.UseForeColor = True
        Me.Col2_DtEmissao.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_DtEmissao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col2_DtEmissao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_DtEmissao.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_DtEmissao.AppearanceHeader.Options.UseFont = True
        Me.Col2_DtEmissao.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_DtEmissao.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_DtEmissao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col2_DtEmissao.Caption = "Vencimento"
        Me.Col2_DtEmissao.DisplayFormat.FormatString = "d"
        Me.Col2_DtEmissao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Col2_DtEmissao.FieldName = "Data Emissão"
        Me.Col2_DtEmissao.Name = "Col2_DtEmissao"
        Me.Col2_DtEmissao.OptionsColumn.AllowEdit = False
        Me.Col2_DtEmissao.OptionsColumn.AllowFocus = False
        Me.Col2_DtEmissao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_DtEmissao.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_DtEmissao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_DtEmissao.OptionsColumn.ReadOnly = True
        Me.Col2_DtEmissao.OptionsFilter.AllowAutoFilter = False
        Me.Col2_DtEmissao.OptionsFilter.AllowFilter = False
        Me.Col2_DtEmissao.Visible = True
        Me.Col2_DtEmissao.VisibleIndex = 3
        Me.Col2_DtEmissao.Width = 82
        '
        'Col2_Entrada
        '
        Me.Col2_Entrada.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Entrada.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_Entrada.AppearanceCell.Options.UseFont = True
        Me.Col2_Entrada.AppearanceCell.Options.UseForeColor = True
        Me.Col2_Entrada.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_Entrada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col2_Entrada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Entrada.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_Entrada.AppearanceHeader.Options.UseFont = True
        Me.Col2_Entrada.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_Entrada.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_Entrada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col2_Entrada.Caption = "Entrada"
        Me.Col2_Entrada.DisplayFormat.FormatString = "n2"
        Me.Col2_Entrada.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col2_Entrada.FieldName = "Entrada"
        Me.Col2_Entrada.Name = "Col2_Entrada"
        Me.Col2_Entrada.OptionsColumn.AllowEdit = False
        Me.Col2_Entrada.OptionsColumn.AllowFocus = False
        Me.Col2_Entrada.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Entrada.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_Entrada.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Entrada.OptionsColumn.ReadOnly = True
        Me.Col2_Entrada.OptionsFilter.AllowAutoFilter = False
        Me.Col2_Entrada.OptionsFilter.AllowFilter = False
        Me.Col2_Entrada.Visible = True
        Me.Col2_Entrada.VisibleIndex = 4
        Me.Col2_Entrada.Width = 61
        '
        'Col2_Saida
        '
        Me.Col2_Saida.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Saida.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_Saida.AppearanceCell.Options.UseFont = True
        Me.Col2_Saida.AppearanceCell.Options.UseForeColor = True
        Me.Col2_Saida.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_Saida.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col2_Saida.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Saida.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_Saida.AppearanceHeader.Options.UseFont = True
        Me.Col2_Saida.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_Saida.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_Saida.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col2_Saida.Caption = "Saída"
        Me.Col2_Saida.DisplayFormat.FormatString = "n2"
        Me.Col2_Saida.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col2_Saida.FieldName = "Saida"
        Me.Col2_Saida.Name = "Col2_Saida"
        Me.Col2_Saida.OptionsColumn.AllowEdit = False
        Me.Col2_Saida.OptionsColumn.AllowFocus = False
        Me.Col2_Saida.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Saida.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_Saida.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Saida.OptionsColumn.ReadOnly = True
        Me.Col2_Saida.OptionsFilter.AllowAutoFilter = False
        Me.Col2_Saida.OptionsFilter.AllowFilter = False
        Me.Col2_Saida.Visible = True
        Me.Col2_Saida.VisibleIndex = 5
        Me.Col2_Saida.Width = 54
        '
        'Col2_Saldo
        '
        Me.Col2_Saldo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Saldo.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_Saldo.AppearanceCell.Options.UseFont = True
        Me.Col2_Saldo.AppearanceCell.Options.UseForeColor = True
        Me.Col2_Saldo.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_Saldo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col2_Saldo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Saldo.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_Saldo.AppearanceHeader.Options.UseFont = True
        Me.Col2_Saldo.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_Saldo.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_Saldo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col2_Saldo.Caption = "Saldo"
        Me.Col2_Saldo.DisplayFormat.FormatString = "n2"
        Me.Col2_Saldo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col2_Saldo.FieldName = "Saldo"
        Me.Col2_Saldo.Name = "Col2_Saldo"
        Me.Col2_Saldo.OptionsColumn.AllowEdit = False
        Me.Col2_Saldo.OptionsColumn.ReadOnly = True
        Me.Col2_Saldo.OptionsFilter.AllowAutoFilter = False
        Me.Col2_Saldo.OptionsFilter.AllowFilter = False
        Me.Col2_Saldo.Width = 65
        '
        'Col2_PL1
        '
        Me.Col2_PL1.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_PL1.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_PL1.AppearanceCell.Options.UseFont = True
        Me.Col2_PL1.AppearanceCell.Options.UseForeColor = True
        Me.Col2_PL1.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_PL1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col2_PL1.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_PL1.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_PL1.AppearanceHeader.Options.UseFont = True
        Me.Col2_PL1.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_PL1.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_PL1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col2_PL1.Caption = "Plano 1"
        Me.Col2_PL1.FieldName = "Plano de Contas"
        Me.Col2_PL1.Name = "Col2_PL1"
        Me.Col2_PL1.OptionsColumn.AllowEdit = False
        Me.Col2_PL1.OptionsColumn.AllowFocus = False
        Me.Col2_PL1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_PL1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_PL1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_PL1.OptionsColumn.ReadOnly = True
        Me.Col2_PL1.OptionsFilter.AllowAutoFilter = False
        Me.Col2_PL1.OptionsFilter.AllowFilter = False
        Me.Col2_PL1.Visible = True
        Me.Col2_PL1.VisibleIndex = 6
        Me.Col2_PL1.Width = 90
        '
        'Col2_PL2
        '
        Me.Col2_PL2.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_PL2.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_PL2.AppearanceCell.Options.UseFont = True
        Me.Col2_PL2.AppearanceCell.Options.UseForeColor = True
        Me.Col2_PL2.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_PL2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col2_PL2.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_PL2.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_PL2.AppearanceHeader.Options.UseFont = True
        Me.Col2_PL2.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_PL2.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_PL2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col2_PL2.Caption = "Plano 2"
        Me.Col2_PL2.FieldName = "Plano de Contas2"
        Me.Col2_PL2.Name = "Col2_PL2"
        Me.Col2_PL2.OptionsColumn.AllowEdit = False
        Me.Col2_PL2.OptionsColumn.AllowFocus = False
        Me.Col2_PL2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_PL2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_PL2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_PL2.OptionsColumn.ReadOnly = True
        Me.Col2_PL2.OptionsFilter.AllowAutoFilter = False
        Me.Col2_PL2.OptionsFilter.AllowFilter = False
        Me.Col2_PL2.Visible = True
        Me.Col2_PL2.VisibleIndex = 7
        Me.Col2_PL2.Width = 93
        '
        'Col2_Historico1
        '
        Me.Col2_Historico1.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Historico1.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_Historico1.AppearanceCell.Options.UseFont = True
        Me.Col2_Historico1.AppearanceCell.Options.UseForeColor = True
        Me.Col2_Historico1.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_Historico1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col2_Historico1.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Historico1.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_Historico1.AppearanceHeader.Options.UseFont = True
        Me.Col2_Historico1.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_Historico1.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_Historico1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col2_Historico1.Caption = "Histórico"
        Me.Col2_Historico1.FieldName = "Histórico1"
        Me.Col2_Historico1.Name = "Col2_Historico1"
        Me.Col2_Historico1.OptionsColumn.AllowEdit = False
        Me.Col2_Historico1.OptionsColumn.AllowFocus = False
        Me.Col2_Historico1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Historico1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_Historico1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Historico1.OptionsColumn.ReadOnly = True
        Me.Col2_Historico1.OptionsFilter.AllowAutoFilter = False
        Me.Col2_Historico1.OptionsFilter.AllowFilter = False
        Me.Col2_Historico1.Visible = True
        Me.Col2_Historico1.VisibleIndex = 9
        Me.Col2_Historico1.Width = 232
        '
        'Col2_Cheque
        '
        Me.Col2_Cheque.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Cheque.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.Col2_Cheque.AppearanceCell.Options.UseFont = True
        Me.Col2_Cheque.AppearanceCell.Options.UseForeColor = True
        Me.Col2_Cheque.AppearanceCell.Options.UseTextOptions = True
        Me.Col2_Cheque.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col2_Cheque.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Col2_Cheque.AppearanceHeader.ForeColor = System.Drawing.Color.Black
        Me.Col2_Cheque.AppearanceHeader.Options.UseFont = True
        Me.Col2_Cheque.AppearanceHeader.Options.UseForeColor = True
        Me.Col2_Cheque.AppearanceHeader.Options.UseTextOptions = True
        Me.Col2_Cheque.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col2_Cheque.Caption = "Nº Cheque"
        Me.Col2_Cheque.FieldName = "Cheque"
        Me.Col2_Cheque.Name = "Col2_Cheque"
        Me.Col2_Cheque.OptionsColumn.AllowEdit = False
        Me.Col2_Cheque.OptionsColumn.AllowFocus = False
        Me.Col2_Cheque.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Cheque.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col2_Cheque.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col2_Cheque.OptionsColumn.ReadOnly = True
        Me.Col2_Cheque.OptionsFilter.AllowAutoFilter = False
        Me.Col2_Cheque.OptionsFilter.AllowFilter = False
        Me.Col2_Cheque.Visible = True
        Me.Col2_Cheque.VisibleIndex = 8
        Me.Col2_Cheque.Width = 97
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit2.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit2.ValidateOnEnterKey = True
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl2
        Me.GridView4.Name = "GridView4"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox1.Controls.Add(Me.lbla)
        Me.GroupBox1.Controls.Add(Me.txtDataBusca2)
        Me.GroupBox1.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox1.Controls.Add(Me.btRestaurar)
        Me.GroupBox1.Controls.Add(Me.btFiltrar)
        Me.GroupBox1.Controls.Add(Me.txtDataBusca1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 311)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(720, 48)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Busca"
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormato
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nao
        Me.txtBuscaRapida.Location = New System.Drawing.Point(16, 17)
        Me.txtBuscaRapida.MaxLength = 50
        Me.txtBuscaRapida.MostrarMensagem = True
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(256, 21)
        Me.txtBuscaRapida.TabIndex = 0
        '
        'lbla
        '
        Me.lbla.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbla.ForeColor = System.Drawing.Color.Navy
        Me.lbla.Location = New System.Drawing.Point(140, 18)
        Me.lbla.Name = "lbla"
        Me.lbla.Size = New System.Drawing.Size(8, 18)
        Me.lbla.TabIndex = 457
        Me.lbla.Text = "a"
        Me.lbla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataBusca2
        '
        Me.txtDataBusca2.EditValue = New Date(2005, 10, 21, 0, 0, 0, 0)
        Me.txtDataBusca2.Location = New System.Drawing.Point(168, 17)
    End Sub

End Class
