Partial Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.btnMenuOperacoesNFe_Importar.Caption = "Importar"
        Me.btnMenuOperacoesNFe_Importar.Id = 33
        Me.btnMenuOperacoesNFe_Importar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnMenuOperacoesNFe_Importar.Name = "btnMenuOperacoesNFe_Importar"
        '
        'btnMenuOperacoesNFe_Baixar
        '
        Me.btnMenuOperacoesNFe_Baixar.Caption = "Baixar"
        Me.btnMenuOperacoesNFe_Baixar.Id = 46
        Me.btnMenuOperacoesNFe_Baixar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnMenuOperacoesNFe_Baixar.Name = "btnMenuOperacoesNFe_Baixar"
        '
        'cboMenuOperacoesNFe_Configurar
        '
        Me.cboMenuOperacoesNFe_Configurar.Caption = "Configurar"
        Me.cboMenuOperacoesNFe_Configurar.Id = 34
        Me.cboMenuOperacoesNFe_Configurar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesNFe_Configurar_IPI), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesNFe_Configurar_IcmsST), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesNFe_Configurar_Frete), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesNFe_Configurar_Acrescimo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesNFe_Configurar_Desconto)})
        Me.cboMenuOperacoesNFe_Configurar.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoesNFe_Configurar.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoesNFe_Configurar.Name = "cboMenuOperacoesNFe_Configurar"
        '
        'btnMenuOperacoesNFe_Configurar_IPI
        '
        Me.btnMenuOperacoesNFe_Configurar_IPI.Caption = "IPI no Total (Não Computar)"
        Me.btnMenuOperacoesNFe_Configurar_IPI.Id = 35
        Me.btnMenuOperacoesNFe_Configurar_IPI.Name = "btnMenuOperacoesNFe_Configurar_IPI"
        '
        'btnMenuOperacoesNFe_Configurar_IcmsST
        '
        Me.btnMenuOperacoesNFe_Configurar_IcmsST.Caption = "ICMS ST no Total (Não Computar)"
        Me.btnMenuOperacoesNFe_Configurar_IcmsST.Id = 36
        Me.btnMenuOperacoesNFe_Configurar_IcmsST.Name = "btnMenuOperacoesNFe_Configurar_IcmsST"
        '
        'btnMenuOperacoesNFe_Configurar_Frete
        '
        Me.btnMenuOperacoesNFe_Configurar_Frete.Caption = "Frete no Total (Não Computar)"
        Me.btnMenuOperacoesNFe_Configurar_Frete.Id = 37
        Me.btnMenuOperacoesNFe_Configurar_Frete.Name = "btnMenuOperacoesNFe_Configurar_Frete"
        '
        'btnMenuOperacoesNFe_Configurar_Acrescimo
        '
        Me.btnMenuOperacoesNFe_Configurar_Acrescimo.Caption = "Acréscimo no Total (Não Computar)"
        Me.btnMenuOperacoesNFe_Configurar_Acrescimo.Id = 38
        Me.btnMenuOperacoesNFe_Configurar_Acrescimo.Name = "btnMenuOperacoesNFe_Configurar_Acrescimo"
        '
        'btnMenuOperacoesNFe_Configurar_Desconto
        '
        Me.btnMenuOperacoesNFe_Configurar_Desconto.Caption = "Desconto no Total (Não Computar)"
        Me.btnMenuOperacoesNFe_Configurar_Desconto.Id = 39
        Me.btnMenuOperacoesNFe_Configurar_Desconto.Name = "btnMenuOperacoesNFe_Configurar_Desconto"
        '
        'cboCadastros
        '
        Me.cboCadastros.Caption = "&Cadastros"
        Me.cboCadastros.Id = 25
        Me.cboCadastros.ImageIndex = 2
        Me.cboCadastros.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroLojas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroEstoque), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroComposicoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroGrupoSubgrupo)})
        Me.cboCadastros.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboCadastros.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboCadastros.Name = "cboCadastros"
        Me.cboCadastros.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCadastroLojas
        '
        Me.btnMenuCadastroLojas.Caption = "Lojas"
        Me.btnMenuCadastroLojas.Id = 41
        Me.btnMenuCadastroLojas.ImageIndex = 3
        Me.btnMenuCadastroLojas.Name = "btnMenuCadastroLojas"
        '
        'btnMenuCadastroEstoque
        '
        Me.btnMenuCadastroEstoque.Caption = "Estoque Auxiliar"
        Me.btnMenuCadastroEstoque.Id = 42
        Me.btnMenuCadastroEstoque.Name = "btnMenuCadastroEstoque"
        '
        'btnMenuCadastroProdutos
        '
        Me.btnMenuCadastroProdutos.Caption = "Cadastro Produtos"
        Me.btnMenuCadastroProdutos.Id = 43
        Me.btnMenuCadastroProdutos.ImageIndex = 4
        Me.btnMenuCadastroProdutos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.btnMenuCadastroProdutos.Name = "btnMenuCadastroProdutos"
        '
        'btnMenuCadastroComposicoes
        '
        Me.btnMenuCadastroComposicoes.Caption = "Composições de Produtos"
        Me.btnMenuCadastroComposicoes.Id = 44
        Me.btnMenuCadastroComposicoes.Name = "btnMenuCadastroComposicoes"
        '
        'btnMenuCadastroGrupoSubgrupo
        '
        Me.btnMenuCadastroGrupoSubgrupo.Caption = "Grupos - Subgrupos"
        Me.btnMenuCadastroGrupoSubgrupo.Id = 45
        Me.btnMenuCadastroGrupoSubgrupo.ImageIndex = 5
        Me.btnMenuCadastroGrupoSubgrupo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys))
        Me.btnMenuCadastroGrupoSubgrupo.Name = "btnMenuCadastroGrupoSubgrupo"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1018, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 700)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1018, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 663)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1018, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 663)
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblRodaPe.Location = New System.Drawing.Point(-2, 681)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(1021, 22)
        Me.lblRodaPe.TabIndex = 493
        Me.lblRodaPe.Text = " F2 - Pesquisa (Fornecedor, Plano de Contas 1 e 2, Transportadora)  |  F3 - Inici" & _
            "ar Pedido  |  F4 - Adicionar Produto  |  F7 - Pedidos Pendentes  |  F8 - Cancel" & _
            "ar  |  F9 - Pedidos Entregues"
        '
        'FRM_Entrada_Compras
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Entrada_Compras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entrada de Mercadorias"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VariosPagamentosRepositorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CFOPRepositorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSTRepositorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodigoRepositorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProdutoRepositorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBoxContaSelecionada.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.RdTipoPedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.DtVencimentoVarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
