Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Entrada_Compras))
        Me.PbMenuOperacoesNFe.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesNFe_Importar, Me.PbMenuOperacoesNFe_Configurar})
        Me.PbMenuOperacoesNFe.Text = "NFE"
        Me.PbMenuOperacoesNFe.Visible = False
        Me.PwBtCadastros.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asd2003
        Me.PwBtCadastros.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtCadastros.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PwBtCadastros.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.none
        Me.PwBtCadastros.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtCadastros.DisabledGradient = True
        Me.PwBtCadastros.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwBtCadastros.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwBtCadastros.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtCadastros.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PwBtCadastros.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwBtCadastros.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtCadastros.DownGradient = True
        Me.PwBtCadastros.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwBtCadastros.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwBtCadastros.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.vertical
        Me.PwBtCadastros.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.flat
        Me.PwBtCadastros.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtCadastros.ForeColor = System.Drawing.Color.Navy
        Me.PwBtCadastros.Gradient = True
        Me.PwBtCadastros.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwBtCadastros.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwBtCadastros.Image = CType(resources.GetObject("PwBtCadastros.Image"), System.Drawing.Image)
        Me.PwBtCadastros.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtCadastros.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.embossed
        Me.PwBtCadastros.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.bloom
        Me.PwBtCadastros.ImageMargins = "7;4;5;5"
        Me.PwBtCadastros.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PwBtCadastros.Location = New System.Drawing.Point(112, 0)
        Me.PwBtCadastros.Menu = True
        Me.PwBtCadastros.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.vertical
        Me.PwBtCadastros.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtCadastros.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtCadastros.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCadastroLojas, Me.PbMenuCadastroEstoque, Me.PbMenuCadastroProdutos, Me.PbMenuCadastroComposicoes, Me.PbMenuCadastroGrupoSubgrupo})
        Me.PwBtCadastros.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwBtCadastros.MenuSidebar = True
        Me.PwBtCadastros.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwBtCadastros.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.none
        Me.PwBtCadastros.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtCadastros.MouseInGradient = True
        Me.PwBtCadastros.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwBtCadastros.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwBtCadastros.Name = "PwBtCadastros"
        Me.PwBtCadastros.ShowDefaultBorder = False
        Me.PwBtCadastros.Size = New System.Drawing.Size(104, 32)
        Me.PwBtCadastros.TabIndex = 450
        Me.PwBtCadastros.Text = "&Cadastros"
        Me.PwBtCadastros.TextMargins = "0;0;-15;0"
        Me.PwBtCadastros.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.blue
        '
        'PbMenuCadastroLojas
        '
        Me.PbMenuCadastroLojas.Index = 0
        Me.PbMenuCadastroLojas.SidebarImage = CType(resources.GetObject("PbMenuCadastroLojas.SidebarImage"), System.Drawing.Image)
        Me.PbMenuCadastroLojas.Text = "Lojas"
        '
        'PbMenuCadastroEstoque
        '
        Me.PbMenuCadastroEstoque.Index = 1
        Me.PbMenuCadastroEstoque.Text = "Estoque Auxiliar"
        '
        'PbMenuCadastroProdutos
        '
        Me.PbMenuCadastroProdutos.Index = 2
        Me.PbMenuCadastroProdutos.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.PbMenuCadastroProdutos.SidebarImage = CType(resources.GetObject("PbMenuCadastroProdutos.SidebarImage"), System.Drawing.Image)
        Me.PbMenuCadastroProdutos.Text = "Produtos"
        '
        'PbMenuCadastroComposicoes
        '
        Me.PbMenuCadastroComposicoes.Index = 3
        Me.PbMenuCadastroComposicoes.Text = "Composições de Produtos"
        '
        'PbMenuCadastroGrupoSubgrupo
        '
        Me.PbMenuCadastroGrupoSubgrupo.Index = 4
        Me.PbMenuCadastroGrupoSubgrupo.Shortcut = System.Windows.Forms.Shortcut.CtrlG
        Me.PbMenuCadastroGrupoSubgrupo.SidebarImage = CType(resources.GetObject("PbMenuCadastroGrupoSubgrupo.SidebarImage"), System.Drawing.Image)
        Me.PbMenuCadastroGrupoSubgrupo.Text = "Grupos - Subgrupos"
        '
        'PbAguarde
        '
        Me.PbAguarde.Active = False
        Me.PbAguarde.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbAguarde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asd2003
        Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
        Me.PbAguarde.Bevel = Pelvatra.PowerTouch.PowerButtonEnum.asdBevel.none
        Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.none
        Me.PbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.none
        Me.PbAguarde.CornerStyle = "10;10;10;10"
        Me.PbAguarde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbAguarde.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.PbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(255, Byte))
        Me.PbAguarde.DisabledGradient = True
        Me.PbAguarde.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbAguarde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PbAguarde.DownGradient = True
        Me.PbAguarde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.vertical
        Me.PbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.flat
        Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbAguarde.Gradient = True
        Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbAguarde.Location = New System.Drawing.Point(280, 344)
        Me.PbAguarde.Menu = True
        Me.PbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.vertical
        Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbAguarde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.none
        Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.PbAguarde.MouseInGradient = True
        Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.none
        Me.PbAguarde.Name = "PbAguarde"
        Me.PbAguarde.ShowDefaultBorder = False
        Me.PbAguarde.ShowMenuButtonTriangle = False
        Me.PbAguarde.Size = New System.Drawing.Size(496, 51)
        Me.PbAguarde.TabIndex = 453
        Me.PbAguarde.TabStop = False
        Me.PbAguarde.Text = "Aguarde, lendo informações do arquivo..."
        Me.PbAguarde.TextMargins = "0;0;0;0"
        Me.PbAguarde.TextWrap = True
        Me.PbAguarde.Visible = False
        Me.PbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.blue
        '
        'PbMenuOperacoesNFe_Importar
        '
        Me.PbMenuOperacoesNFe_Importar.Index = 0
        Me.PbMenuOperacoesNFe_Importar.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.PbMenuOperacoesNFe_Importar.Text = "Importar"
        '
        'PbMenuOperacoesNFe_Configurar
        '
        Me.PbMenuOperacoesNFe_Configurar.Index = 1
        Me.PbMenuOperacoesNFe_Configurar.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesNFe_Configurar_IPI, Me.PbMenuOperacoesNFe_Configurar_IcmsST, Me.PbMenuOperacoesNFe_Configurar_Frete, Me.PbMenuOperacoesNFe_Configurar_Acrescimo, Me.PbMenuOperacoesNFe_Configurar_Desconto})
        Me.PbMenuOperacoesNFe_Configurar.Text = "Configurar"
        '
        'PbMenuOperacoesNFe_Configurar_IPI
        '
        Me.PbMenuOperacoesNFe_Configurar_IPI.Index = 0
        Me.PbMenuOperacoesNFe_Configurar_IPI.Text = "IPI no Total (Não Computar)"
        '
        'PbMenuOperacoesNFe_Configurar_IcmsST
        '
        Me.PbMenuOperacoesNFe_Configurar_IcmsST.Index = 1
        Me.PbMenuOperacoesNFe_Configurar_IcmsST.Text = "ICMS ST no Total (Não Computar)"
        '
        'PbMenuOperacoesNFe_Configurar_Frete
        '
        Me.PbMenuOperacoesNFe_Configurar_Frete.Index = 2
        Me.PbMenuOperacoesNFe_Configurar_Frete.Text = "Frete no Total (Não Computar)"
        '
        'PbMenuOperacoesNFe_Configurar_Acrescimo
        '
        Me.PbMenuOperacoesNFe_Configurar_Acrescimo.Index = 3
        Me.PbMenuOperacoesNFe_Configurar_Acrescimo.Text = "Acréscimo no Total (Não Computar)"
        '
        'PbMenuOperacoesNFe_Configurar_Desconto
        '
        Me.PbMenuOperacoesNFe_Configurar_Desconto.Index = 4
        Me.PbMenuOperacoesNFe_Configurar_Desconto.Text = "Desconto no Total (Não Computar)"
        '
        'FRM_Entrada_Compras
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(166, Byte), CType(198, Byte), CType(239, Byte))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbAguarde)
        Me.Controls.Add(Me.PwBtCadastros)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbRodape)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Entrada_Compras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entrada de Mercadorias"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VariosPagamentosRepositorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CFOPRepositorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSTRepositorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodigoRepositorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProdutoRepositorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBoxContaSelecionada.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.RdTipoPedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.DtVencimentoVarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
