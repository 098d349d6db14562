Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Cadastro_Livro_Caixa))
        '
        'PowerButtonProximo
        '
        Me.PowerButtonProximo.TabStop = False
        Me.PowerButtonProximo.Text = "&Próximo"
        Me.PowerButtonProximo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonProximo.TextMargins = "10;0;0;0"
        Me.PowerButtonProximo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpsBlue
        '
        'PbMenuCadastros
        '
        Me.PbMenuCadastros.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdasOfficeXP
        Me.PbMenuCadastros.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuCadastros.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuCadastros.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
        Me.PbMenuCadastros.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCadastros.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbMenuCadastros.DisabledGradient = True
        Me.PbMenuCadastros.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuCadastros.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuCadastros.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuCadastros.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuCadastros.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuCadastros.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCadastros.DownGradient = True
        Me.PbMenuCadastros.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuCadastros.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuCadastros.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdgsvTypeD
        Me.PbMenuCadastros.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdfsRectangular
        Me.PbMenuCadastros.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuCadastros.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuCadastros.Gradient = True
        Me.PbMenuCadastros.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuCadastros.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuCadastros.Image = CType(resources.GetObject("PbMenuCadastros.Image"), System.Drawing.Image)
        Me.PbMenuCadastros.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuCadastros.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdieCustomOffsets
        Me.PbMenuCadastros.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdieRaised
        Me.PbMenuCadastros.ImageMargins = "5;3;5;5"
        Me.PbMenuCadastros.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuCadastros.Location = New System.Drawing.Point(120, 0)
        Me.PbMenuCadastros.Menu = True
        Me.PbMenuCadastros.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdmbsListDown
        Me.PbMenuCadastros.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCadastros.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuCadastros.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCadastroFormasPgto, Me.PbMenuCadastroPlanoContas, Me.PbMenuCadastroContasFinanceiras})
        Me.PbMenuCadastros.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuCadastros.MenuSidebar = True
        Me.PbMenuCadastros.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuCadastros.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuCadastros.MouseInGradient = True
        Me.PbMenuCadastros.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuCadastros.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuCadastros.Name = "PbMenuCadastros"
        Me.PbMenuCadastros.ShowDefaultBorder = False
        Me.PbMenuCadastros.Size = New System.Drawing.Size(120, 32)
        Me.PbMenuCadastros.TabIndex = 457
        Me.PbMenuCadastros.TabStop = False
        Me.PbMenuCadastros.Text = "&Cadastros"
        Me.PbMenuCadastros.TextMargins = "16;0;0;0"
        Me.PbMenuCadastros.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpsBlue
        '
        'PbMenuCadastroFormasPgto
        '
        Me.PbMenuCadastroFormasPgto.Index = 0
        Me.PbMenuCadastroFormasPgto.Text = "Formas de Pagamento"
        '
        'PbMenuCadastroPlanoContas
        '
        Me.PbMenuCadastroPlanoContas.Index = 1
        Me.PbMenuCadastroPlanoContas.Text = "Plano de Contas"
        '
        'PbMenuCadastroContasFinanceiras
        '
        Me.PbMenuCadastroContasFinanceiras.Index = 2
        Me.PbMenuCadastroContasFinanceiras.Text = "Contas Financeiras"
        '
        'PbMenuRelatorios
        '
        Me.PbMenuRelatorios.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdasOfficeXP
        Me.PbMenuRelatorios.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuRelatorios.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuRelatorios.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
        Me.PbMenuRelatorios.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuRelatorios.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbMenuRelatorios.DisabledGradient = True
        Me.PbMenuRelatorios.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuRelatorios.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuRelatorios.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuRelatorios.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuRelatorios.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuRelatorios.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuRelatorios.DownGradient = True
        Me.PbMenuRelatorios.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuRelatorios.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuRelatorios.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdgsvTypeD
        Me.PbMenuRelatorios.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdfsRectangular
        Me.PbMenuRelatorios.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuRelatorios.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuRelatorios.Gradient = True
        Me.PbMenuRelatorios.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuRelatorios.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuRelatorios.Image = CType(resources.GetObject("PbMenuRelatorios.Image"), System.Drawing.Image)
        Me.PbMenuRelatorios.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuRelatorios.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdieCustomOffsets
        Me.PbMenuRelatorios.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdieRaised
        Me.PbMenuRelatorios.ImageMargins = "8;3;5;5"
        Me.PbMenuRelatorios.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuRelatorios.Location = New System.Drawing.Point(240, 0)
        Me.PbMenuRelatorios.Menu = True
        Me.PbMenuRelatorios.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdmbsListDown
        Me.PbMenuRelatorios.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuRelatorios.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuRelatorios.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprimirGrade, Me.PbMenuMovimentacaoConta, Me.PbMenuExportar})
        Me.PbMenuRelatorios.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuRelatorios.MenuSidebar = True
        Me.PbMenuRelatorios.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuRelatorios.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuRelatorios.MouseInGradient = True
        Me.PbMenuRelatorios.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuRelatorios.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuRelatorios.Name = "PbMenuRelatorios"
        Me.PbMenuRelatorios.ShowDefaultBorder = False
        Me.PbMenuRelatorios.Size = New System.Drawing.Size(120, 32)
        Me.PbMenuRelatorios.TabIndex = 458
        Me.PbMenuRelatorios.TabStop = False
        Me.PbMenuRelatorios.Text = "&Relatórios"
        Me.PbMenuRelatorios.TextMargins = "16;0;0;0"
        Me.PbMenuRelatorios.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpsBlue
        '
        'PbMenuImprimirGrade
        '
        Me.PbMenuImprimirGrade.Index = 0
        Me.PbMenuImprimirGrade.Text = "Imprimir Lista"
        '
        'PbMenuMovimentacaoConta
        '
        Me.PbMenuMovimentacaoConta.Index = 1
        Me.PbMenuMovimentacaoConta.Text = "Relatório de Movimentação"
        '
        'PbMenuExportar
        '
        Me.PbMenuExportar.Index = 2
        Me.PbMenuExportar.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportarExcel, Me.PbMenuExportarHtml, Me.PbMenuExportarTXT})
        Me.PbMenuExportar.Text = "Exportar Grade"
        '
        'PbMenuExportarExcel
        '
        Me.PbMenuExportarExcel.Index = 0
        Me.PbMenuExportarExcel.Text = "Excel"
        '
        'PbMenuExportarHtml
        '
        Me.PbMenuExportarHtml.Index = 1
        Me.PbMenuExportarHtml.Text = "Html"
        '
        'PbMenuExportarTXT
        '
        Me.PbMenuExportarTXT.Index = 2
        Me.PbMenuExportarTXT.Text = "Txt"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(166, Byte), CType(198, Byte), CType(239, Byte))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Cadastro_Livro_Caixa
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(994, 728)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbMenuRelatorios)
        Me.Controls.Add(Me.PbMenuCadastros)
        Me.Controls.Add(Me.PowerButtonProximo)
        Me.Controls.Add(Me.PowerButtonAnterior)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbBarraSuperior)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Livro_Caixa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Movimentação de Contas Financeiras ::"
        Me.GBoxCadastro.ResumeLayout(False)
        CType(Me.txtDataEmissaoNovo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataEmissao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataLancamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.txtDataBusca2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GBoxContaSelecionada.ResumeLayout(False)
        Me.GBoxLoja.ResumeLayout(False)
        Me.GBoxSaldo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
