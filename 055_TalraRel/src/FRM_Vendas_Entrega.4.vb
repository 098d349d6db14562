Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Entrega))
        '
        'PbMenuConfiguracoes
        '
        Me.PbMenuConfiguracoes.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbMenuConfiguracoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuConfiguracoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuConfiguracoes.DisabledGradient = True
        Me.PbMenuConfiguracoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuConfiguracoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuConfiguracoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuConfiguracoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuConfiguracoes.DownGradient = True
        Me.PbMenuConfiguracoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuConfiguracoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuConfiguracoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Vertical
        Me.PbMenuConfiguracoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuConfiguracoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuConfiguracoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuConfiguracoes.Gradient = True
        Me.PbMenuConfiguracoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuConfiguracoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuConfiguracoes.Image = CType(resources.GetObject("PbMenuConfiguracoes.Image"), System.Drawing.Image)
        Me.PbMenuConfiguracoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuConfiguracoes.ImageMargins = "4;1;0;0"
        Me.PbMenuConfiguracoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuConfiguracoes.Location = New System.Drawing.Point(520, 0)
        Me.PbMenuConfiguracoes.Menu = True
        Me.PbMenuConfiguracoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.MenuDifferentButtonDown
        Me.PbMenuConfiguracoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuConfiguracoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuConfiguracoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuConfiguracaoGeral, Me.PbMenuConfiguracaoBNF, Me.PbMenuConfiguracaoLicenca, Me.PbMenuConfiguracaoSobre})
        Me.PbMenuConfiguracoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuConfiguracoes.MenuSidebar = True
        Me.PbMenuConfiguracoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuConfiguracoes.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbMenuConfiguracoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuConfiguracoes.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuConfiguracoes.MouseInGradient = True
        Me.PbMenuConfiguracoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuConfiguracoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuConfiguracoes.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbMenuConfiguracoes.Name = "PbMenuConfiguracoes"
        Me.PbMenuConfiguracoes.ShowDefaultBorder = False
        Me.PbMenuConfiguracoes.Size = New System.Drawing.Size(136, 30)
        Me.PbMenuConfiguracoes.TabIndex = 418
        Me.PbMenuConfiguracoes.Text = "Co&nfigurações"
        Me.PbMenuConfiguracoes.TextMargins = "16;0;0;0"
        Me.PbMenuConfiguracoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PbMenuConfiguracaoGeral
        '
        Me.PbMenuConfiguracaoGeral.Index = 0
        Me.PbMenuConfiguracaoGeral.Text = "Geral"
        '
        'PbMenuConfiguracaoBNF
        '
        Me.PbMenuConfiguracaoBNF.Index = 1
        Me.PbMenuConfiguracaoBNF.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuConfiguracaoBNFNumero, Me.PbMenuConfiguracaoBNFDesbloqueio})
        Me.PbMenuConfiguracaoBNF.Text = "BNF"
        '
        'PbMenuConfiguracaoBNFNumero
        '
        Me.PbMenuConfiguracaoBNFNumero.Index = 0
        Me.PbMenuConfiguracaoBNFNumero.Text = "Ajustar Numeração do Bloco"
        '
        'PbMenuConfiguracaoBNFDesbloqueio
        '
        Me.PbMenuConfiguracaoBNFDesbloqueio.Index = 1
        Me.PbMenuConfiguracaoBNFDesbloqueio.Text = "Desbloquear Numeração Atual"
        '
        'PbMenuConfiguracaoLicenca
        '
        Me.PbMenuConfiguracaoLicenca.Index = 2
        Me.PbMenuConfiguracaoLicenca.Text = "Licenças"
        '
        'PbMenuConfiguracaoSobre
        '
        Me.PbMenuConfiguracaoSobre.Index = 3
        Me.PbMenuConfiguracaoSobre.Text = "Sobre"
        '
        'PwbAguarde
        '
        Me.PwbAguarde.Active = False
        Me.PwbAguarde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwbAguarde.BackColor = System.Drawing.SystemColors.Info
        Me.PwbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FixedSingle
        Me.PwbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbAguarde.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PwbAguarde.DisabledFont = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.PwbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbAguarde.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbAguarde.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbAguarde.DownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PwbAguarde.DownFont = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.PwbAguarde.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PwbAguarde.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbAguarde.ForeColor = System.Drawing.Color.Navy
        Me.PwbAguarde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbAguarde.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Raised
        Me.PwbAguarde.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Stick
        Me.PwbAguarde.ImageIndex = 0
        Me.PwbAguarde.ImageMargins = "5;4;5;5"
        Me.PwbAguarde.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbAguarde.Location = New System.Drawing.Point(310, 344)
        Me.PwbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.MenuDifferentButtonDown
        Me.PwbAguarde.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbAguarde.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem5, Me.PowerButtonMenuItem6, Me.PowerButtonMenuItem7})
        Me.PwbAguarde.MenuSidebar = True
        Me.PwbAguarde.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbAguarde.Name = "PwbAguarde"
        Me.PwbAguarde.ShowDefaultBorder = False
        Me.PwbAguarde.ShowFocusBorder = False
        Me.PwbAguarde.Size = New System.Drawing.Size(404, 32)
        Me.PwbAguarde.TabIndex = 452
        Me.PwbAguarde.Text = "Aguarde, verificando a loja..."
        Me.PwbAguarde.TextMargins = "0;0;0;0"
        Me.PwbAguarde.Visible = False
        Me.PwbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem5
        '
        Me.PowerButtonMenuItem5.Index = 0
        Me.PowerButtonMenuItem5.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem5.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem5.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem5.Text = "&Clientes"
        '
        'PowerButtonMenuItem6
        '
        Me.PowerButtonMenuItem6.Index = 1
        Me.PowerButtonMenuItem6.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem7
        '
        Me.PowerButtonMenuItem7.Index = 2
        Me.PowerButtonMenuItem7.Text = "&Produtos"
        '
        'IO1
        '
        Me.IO1.ContainingControl = Me
        Me.IO1.Enabled = True
        Me.IO1.Location = New System.Drawing.Point(328, 56)
        Me.IO1.Name = "IO1"
        Me.IO1.OcxState = CType(resources.GetObject("IO1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.IO1.Size = New System.Drawing.Size(48, 48)
        Me.IO1.TabIndex = 460
        '
        'IO3
        '
        Me.IO3.ContainingControl = Me
        Me.IO3.Enabled = True
        Me.IO3.Location = New System.Drawing.Point(328, 120)
        Me.IO3.Name = "IO3"
        Me.IO3.OcxState = CType(resources.GetObject("IO3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.IO3.Size = New System.Drawing.Size(48, 48)
        Me.IO3.TabIndex = 461
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Vendas_Entrega
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1024, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.PwbAguarde)
        Me.Controls.Add(Me.PwRespostaTEF)
        Me.Controls.Add(Me.PbMenuConfiguracoes)
        Me.Controls.Add(Me.txtVersaoAtual)
        Me.Controls.Add(Me.lblOperador)
        Me.Controls.Add(Me.PbBarraNomeProprietario)
        Me.Controls.Add(Me.txtHora)
        Me.Controls.Add(Me.txtOperador)
        Me.Controls.Add(Me.PbMenuCadastros)
        Me.Controls.Add(Me.PbMenuAssinadas)
        Me.Controls.Add(Me.PbMenuCaixa)
        Me.Controls.Add(Me.PbMenuFiscal)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.Barra_Menu)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pboxSemMesaCartao)
        Me.Controls.Add(Me.pboxMesaCartaoFechado)
        Me.Controls.Add(Me.pboxMesaCartaoAberto)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Entrega"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TalraRel NFD - 3º Geração"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBoxProdutos.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PControl_Cliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PControl_Cliente.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.IO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IO3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
