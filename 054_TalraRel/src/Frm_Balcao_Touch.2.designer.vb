Partial Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'btnGrupoDesce
        '
        Me.btnGrupoDesce.Name = "btnGrupoDesce"
        Me.btnGrupoDesce.Size = New System.Drawing.Size(48, 64)
        Me.btnGrupoDesce.TabIndex = 581
        '
        'btnGrupoSobe
        '
        Me.btnGrupoSobe.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupoSobe.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupoSobe.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupoSobe.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnGrupoSobe.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnGrupoSobe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnGrupoSobe.Appearance.Options.UseBackColor = True
        Me.btnGrupoSobe.Appearance.Options.UseBorderColor = True
        Me.btnGrupoSobe.Appearance.Options.UseFont = True
        Me.btnGrupoSobe.Appearance.Options.UseForeColor = True
        Me.btnGrupoSobe.Appearance.Options.UseTextOptions = True
        Me.btnGrupoSobe.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnGrupoSobe.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnGrupoSobe.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnGrupoSobe.Image = My.Resources.Resources.cima
        Me.btnGrupoSobe.ImageList = Me.ImageList1
        Me.btnGrupoSobe.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnGrupoSobe.Location = New System.Drawing.Point(534, 605)
        Me.btnGrupoSobe.Name = "btnGrupoSobe"
        Me.btnGrupoSobe.Size = New System.Drawing.Size(48, 64)
        Me.btnGrupoSobe.TabIndex = 580
        '
        'btnFim
        '
        Me.btnFim.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnFim.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnFim.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnFim.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFim.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnFim.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnFim.Appearance.Options.UseBackColor = True
        Me.btnFim.Appearance.Options.UseBorderColor = True
        Me.btnFim.Appearance.Options.UseFont = True
        Me.btnFim.Appearance.Options.UseForeColor = True
        Me.btnFim.Appearance.Options.UseTextOptions = True
        Me.btnFim.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnFim.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnFim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnFim.ImageIndex = 6
        Me.btnFim.ImageList = Me.ImageList3
        Me.btnFim.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnFim.Location = New System.Drawing.Point(446, 73)
        Me.btnFim.Name = "btnFim"
        Me.btnFim.Size = New System.Drawing.Size(80, 64)
        Me.btnFim.TabIndex = 579
        Me.btnFim.Text = "Encerrar"
        '
        'btnTrocaProduto
        '
        Me.btnTrocaProduto.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnTrocaProduto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnTrocaProduto.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnTrocaProduto.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnTrocaProduto.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnTrocaProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnTrocaProduto.Appearance.Options.UseBackColor = True
        Me.btnTrocaProduto.Appearance.Options.UseBorderColor = True
        Me.btnTrocaProduto.Appearance.Options.UseFont = True
        Me.btnTrocaProduto.Appearance.Options.UseForeColor = True
        Me.btnTrocaProduto.Appearance.Options.UseTextOptions = True
        Me.btnTrocaProduto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnTrocaProduto.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnTrocaProduto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnTrocaProduto.ImageIndex = 14
        Me.btnTrocaProduto.ImageList = Me.ImageList3
        Me.btnTrocaProduto.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnTrocaProduto.Location = New System.Drawing.Point(362, 73)
        Me.btnTrocaProduto.Name = "btnTrocaProduto"
        Me.btnTrocaProduto.Size = New System.Drawing.Size(80, 64)
        Me.btnTrocaProduto.TabIndex = 578
        Me.btnTrocaProduto.Text = "Troca Item"
        '
        'btnCancelaUltimo
        '
        Me.btnCancelaUltimo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancelaUltimo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnCancelaUltimo.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnCancelaUltimo.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCancelaUltimo.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCancelaUltimo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCancelaUltimo.Appearance.Options.UseBackColor = True
        Me.btnCancelaUltimo.Appearance.Options.UseBorderColor = True
        Me.btnCancelaUltimo.Appearance.Options.UseFont = True
        Me.btnCancelaUltimo.Appearance.Options.UseForeColor = True
        Me.btnCancelaUltimo.Appearance.Options.UseTextOptions = True
        Me.btnCancelaUltimo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnCancelaUltimo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnCancelaUltimo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnCancelaUltimo.ImageIndex = 2
        Me.btnCancelaUltimo.ImageList = Me.ImageList3
        Me.btnCancelaUltimo.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancelaUltimo.Location = New System.Drawing.Point(278, 73)
        Me.btnCancelaUltimo.Name = "btnCancelaUltimo"
        Me.btnCancelaUltimo.Size = New System.Drawing.Size(80, 64)
        Me.btnCancelaUltimo.TabIndex = 577
        Me.btnCancelaUltimo.Text = "Cancela Últ."
        '
        'btnCancelaItem
        '
        Me.btnCancelaItem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancelaItem.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnCancelaItem.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnCancelaItem.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCancelaItem.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCancelaItem.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCancelaItem.Appearance.Options.UseBackColor = True
        Me.btnCancelaItem.Appearance.Options.UseBorderColor = True
        Me.btnCancelaItem.Appearance.Options.UseFont = True
        Me.btnCancelaItem.Appearance.Options.UseForeColor = True
        Me.btnCancelaItem.Appearance.Options.UseTextOptions = True
        Me.btnCancelaItem.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnCancelaItem.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnCancelaItem.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnCancelaItem.ImageIndex = 0
        Me.btnCancelaItem.ImageList = Me.ImageList3
        Me.btnCancelaItem.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancelaItem.Location = New System.Drawing.Point(194, 73)
        Me.btnCancelaItem.Name = "btnCancelaItem"
        Me.btnCancelaItem.Size = New System.Drawing.Size(80, 64)
        Me.btnCancelaItem.TabIndex = 576
        Me.btnCancelaItem.Text = "Cancela Item"
        '
        'btnCancelaTudo
        '
        Me.btnCancelaTudo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancelaTudo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnCancelaTudo.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnCancelaTudo.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCancelaTudo.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCancelaTudo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCancelaTudo.Appearance.Options.UseBackColor = True
        Me.btnCancelaTudo.Appearance.Options.UseBorderColor = True
        Me.btnCancelaTudo.Appearance.Options.UseFont = True
        Me.btnCancelaTudo.Appearance.Options.UseForeColor = True
        Me.btnCancelaTudo.Appearance.Options.UseTextOptions = True
        Me.btnCancelaTudo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnCancelaTudo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnCancelaTudo.ImageIndex = 1
        Me.btnCancelaTudo.ImageList = Me.ImageList3
        Me.btnCancelaTudo.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancelaTudo.Location = New System.Drawing.Point(110, 73)
        Me.btnCancelaTudo.Name = "btnCancelaTudo"
        Me.btnCancelaTudo.Size = New System.Drawing.Size(80, 64)
        Me.btnCancelaTudo.TabIndex = 575
        Me.btnCancelaTudo.Text = "Cancela Tudo"
        '
        'btnPedido_IdentificaCliente
        '
        Me.btnPedido_IdentificaCliente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPedido_IdentificaCliente.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnPedido_IdentificaCliente.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnPedido_IdentificaCliente.Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnPedido_IdentificaCliente.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPedido_IdentificaCliente.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnPedido_IdentificaCliente.Appearance.Options.UseBackColor = True
        Me.btnPedido_IdentificaCliente.Appearance.Options.UseBorderColor = True
        Me.btnPedido_IdentificaCliente.Appearance.Options.UseFont = True
        Me.btnPedido_IdentificaCliente.Appearance.Options.UseForeColor = True
        Me.btnPedido_IdentificaCliente.Appearance.Options.UseTextOptions = True
        Me.btnPedido_IdentificaCliente.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnPedido_IdentificaCliente.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnPedido_IdentificaCliente.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnPedido_IdentificaCliente.ImageIndex = 11
        Me.btnPedido_IdentificaCliente.ImageList = Me.ImageList3
        Me.btnPedido_IdentificaCliente.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPedido_IdentificaCliente.Location = New System.Drawing.Point(26, 73)
        Me.btnPedido_IdentificaCliente.Name = "btnPedido_IdentificaCliente"
        Me.btnPedido_IdentificaCliente.Size = New System.Drawing.Size(80, 64)
        Me.btnPedido_IdentificaCliente.TabIndex = 574
        Me.btnPedido_IdentificaCliente.Text = "Ped/Cliente"
        '
        'btnFuncao
        '
        Me.btnFuncao.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnFuncao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnFuncao.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnFuncao.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFuncao.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnFuncao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnFuncao.Appearance.Options.UseBackColor = True
        Me.btnFuncao.Appearance.Options.UseBorderColor = True
        Me.btnFuncao.Appearance.Options.UseFont = True
        Me.btnFuncao.Appearance.Options.UseForeColor = True
        Me.btnFuncao.Appearance.Options.UseTextOptions = True
        Me.btnFuncao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnFuncao.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnFuncao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnFuncao.ImageIndex = 7
        Me.btnFuncao.ImageList = Me.ImageList3
        Me.btnFuncao.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnFuncao.Location = New System.Drawing.Point(278, 3)
        Me.btnFuncao.Name = "btnFuncao"
        Me.btnFuncao.Size = New System.Drawing.Size(80, 64)
        Me.btnFuncao.TabIndex = 572
        Me.btnFuncao.Text = "Funções"
        '
        'btnCardapio
        '
        Me.btnCardapio.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCardapio.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnCardapio.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnCardapio.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCardapio.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCardapio.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCardapio.Appearance.Options.UseBackColor = True
        Me.btnCardapio.Appearance.Options.UseBorderColor = True
        Me.btnCardapio.Appearance.Options.UseFont = True
        Me.btnCardapio.Appearance.Options.UseForeColor = True
        Me.btnCardapio.Appearance.Options.UseTextOptions = True
        Me.btnCardapio.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnCardapio.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnCardapio.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnCardapio.ImageIndex = 12
        Me.btnCardapio.ImageList = Me.ImageList3
        Me.btnCardapio.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCardapio.Location = New System.Drawing.Point(194, 3)
        Me.btnCardapio.Name = "btnCardapio"
        Me.btnCardapio.Size = New System.Drawing.Size(80, 64)
        Me.btnCardapio.TabIndex = 571
        Me.btnCardapio.Text = "Produtos"
        '
        'btnMudaOperador_FechaConta
        '
        Me.btnMudaOperador_FechaConta.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnMudaOperador_FechaConta.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnMudaOperador_FechaConta.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnMudaOperador_FechaConta.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMudaOperador_FechaConta.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnMudaOperador_FechaConta.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnMudaOperador_FechaConta.Appearance.Options.UseBackColor = True
        Me.btnMudaOperador_FechaConta.Appearance.Options.UseBorderColor = True
        Me.btnMudaOperador_FechaConta.Appearance.Options.UseFont = True
        Me.btnMudaOperador_FechaConta.Appearance.Options.UseForeColor = True
        Me.btnMudaOperador_FechaConta.Appearance.Options.UseTextOptions = True
        Me.btnMudaOperador_FechaConta.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnMudaOperador_FechaConta.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnMudaOperador_FechaConta.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnMudaOperador_FechaConta.ImageIndex = 4
        Me.btnMudaOperador_FechaConta.ImageList = Me.ImageList3
        Me.btnMudaOperador_FechaConta.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnMudaOperador_FechaConta.Location = New System.Drawing.Point(110, 3)
        Me.btnMudaOperador_FechaConta.Name = "btnMudaOperador_FechaConta"
        Me.btnMudaOperador_FechaConta.Size = New System.Drawing.Size(80, 64)
        Me.btnMudaOperador_FechaConta.TabIndex = 570
        Me.btnMudaOperador_FechaConta.Text = "Op/Conta"
        '
        'btnRecebimento
        '
        Me.btnRecebimento.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRecebimento.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnRecebimento.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnRecebimento.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnRecebimento.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnRecebimento.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnRecebimento.Appearance.Options.UseBackColor = True
        Me.btnRecebimento.Appearance.Options.UseBorderColor = True
        Me.btnRecebimento.Appearance.Options.UseFont = True
        Me.btnRecebimento.Appearance.Options.UseForeColor = True
        Me.btnRecebimento.Appearance.Options.UseTextOptions = True
        Me.btnRecebimento.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnRecebimento.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnRecebimento.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnRecebimento.ImageIndex = 13
        Me.btnRecebimento.ImageList = Me.ImageList3
        Me.btnRecebimento.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnRecebimento.Location = New System.Drawing.Point(26, 3)
        Me.btnRecebimento.Name = "btnRecebimento"
        Me.btnRecebimento.Size = New System.Drawing.Size(80, 64)
        Me.btnRecebimento.TabIndex = 569
        Me.btnRecebimento.Text = "Recebe"
        '
        'btnProduto31
        '
        Me.btnProduto31.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto31.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto31.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto31.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto31.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto31.Appearance.Options.UseBackColor = True
        Me.btnProduto31.BordaRedonda = 10
        Me.btnProduto31.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto31.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto31.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto31.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto31.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto31.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto31.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto31.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto31.Imagem = Nothing
        Me.btnProduto31.Location = New System.Drawing.Point(26, 523)
        Me.btnProduto31.Name = "btnProduto31"
        Me.btnProduto31.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto31.TabIndex = 521
        Me.btnProduto31.TagBotao = Nothing
        Me.btnProduto31.TextoBotao = Nothing
        Me.btnProduto31.ToolTipBotao = Nothing
        '
        'btnProduto32
        '
        Me.btnProduto32.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto32.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto32.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto32.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto32.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto32.Appearance.Options.UseBackColor = True
        Me.btnProduto32.BordaRedonda = 10
        Me.btnProduto32.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto32.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto32.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto32.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto32.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto32.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto32.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto32.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto32.Imagem = Nothing
        Me.btnProduto32.Location = New System.Drawing.Point(110, 523)
        Me.btnProduto32.Name = "btnProduto32"
        Me.btnProduto32.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto32.TabIndex = 522
        Me.btnProduto32.TagBotao = Nothing
        Me.btnProduto32.TextoBotao = Nothing
        Me.btnProduto32.ToolTipBotao = Nothing
        '
        'btnProduto33
        '
        Me.btnProduto33.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto33.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto33.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto33.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto33.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto33.Appearance.Options.UseBackColor = True
        Me.btnProduto33.BordaRedonda = 10
        Me.btnProduto33.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto33.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto33.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto33.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto33.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto33.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto33.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto33.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto33.Imagem = Nothing
        Me.btnProduto33.Location = New System.Drawing.Point(194, 523)
        Me.btnProduto33.Name = "btnProduto33"
        Me.btnProduto33.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto33.TabIndex = 523
        Me.btnProduto33.TagBotao = Nothing
        Me.btnProduto33.TextoBotao = Nothing
        Me.btnProduto33.ToolTipBotao = Nothing
        '
        'btnProduto34
        '
        Me.btnProduto34.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto34.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto34.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto34.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto34.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto34.Appearance.Options.UseBackColor = True
        Me.btnProduto34.BordaRedonda = 10
        Me.btnProduto34.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto34.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto34.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto34.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto34.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto34.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto34.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto34.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto34.Imagem = Nothing
        Me.btnProduto34.Location = New System.Drawing.Point(278, 523)
        Me.btnProduto34.Name = "btnProduto34"
        Me.btnProduto34.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto34.TabIndex = 524
        Me.btnProduto34.TagBotao = Nothing
        Me.btnProduto34.TextoBotao = Nothing
        Me.btnProduto34.ToolTipBotao = Nothing
        '
        'btnProduto35
        '
        Me.btnProduto35.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto35.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto35.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto35.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto35.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto35.Appearance.Options.UseBackColor = True
        Me.btnProduto35.BordaRedonda = 10
        Me.btnProduto35.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto35.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto35.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto35.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto35.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto35.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto35.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto35.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto35.Imagem = Nothing
        Me.btnProduto35.Location = New System.Drawing.Point(362, 523)
        Me.btnProduto35.Name = "btnProduto35"
        Me.btnProduto35.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto35.TabIndex = 525
        Me.btnProduto35.TagBotao = Nothing
        Me.btnProduto35.TextoBotao = Nothing
        Me.btnProduto35.ToolTipBotao = Nothing
        '
        'btnProduto36
        '
        Me.btnProduto36.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto36.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto36.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto36.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto36.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto36.Appearance.Options.UseBackColor = True
        Me.btnProduto36.BordaRedonda = 10
        Me.btnProduto36.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto36.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto36.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto36.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto36.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto36.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto36.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto36.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto36.Imagem = Nothing
        Me.btnProduto36.Location = New System.Drawing.Point(446, 523)
        Me.btnProduto36.Name = "btnProduto36"
        Me.btnProduto36.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto36.TabIndex = 526
        Me.btnProduto36.TagBotao = Nothing
        Me.btnProduto36.TextoBotao = Nothing
        Me.btnProduto36.ToolTipBotao = Nothing
        '
        'btnObservacoes18
        '
        Me.btnObservacoes18.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes18.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes18.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes18.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes18.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes18.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes18.Appearance.Options.UseBackColor = True
        Me.btnObservacoes18.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes18.Appearance.Options.UseFont = True
        Me.btnObservacoes18.Appearance.Options.UseForeColor = True
        Me.btnObservacoes18.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes18.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes18.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes18.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes18.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnObservacoes18.Location = New System.Drawing.Point(446, 543)
        Me.btnObservacoes18.Name = "btnObservacoes18"
        Me.btnObservacoes18.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes18.TabIndex = 568
        '
        'btnObservacoes17
        '
        Me.btnObservacoes17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes17.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes17.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes17.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes17.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes17.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes17.Appearance.Options.UseBackColor = True
        Me.btnObservacoes17.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes17.Appearance.Options.UseFont = True
        Me.btnObservacoes17.Appearance.Options.UseForeColor = True
        Me.btnObservacoes17.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes17.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes17.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes17.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes17.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnObservacoes17.Location = New System.Drawing.Point(362, 543)
        Me.btnObservacoes17.Name = "btnObservacoes17"
        Me.btnObservacoes17.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes17.TabIndex = 567
        '
        'btnObservacoes16
        '
        Me.btnObservacoes16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes16.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes16.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes16.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes16.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes16.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes16.Appearance.Options.UseBackColor = True
        Me.btnObservacoes16.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes16.Appearance.Options.UseFont = True
        Me.btnObservacoes16.Appearance.Options.UseForeColor = True
        Me.btnObservacoes16.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes16.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes16.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes16.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes16.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnObservacoes16.Location = New System.Drawing.Point(278, 543)
        Me.btnObservacoes16.Name = "btnObservacoes16"
        Me.btnObservacoes16.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes16.TabIndex = 566
        '
        'btnObservacoes15
        '
        Me.btnObservacoes15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes15.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes15.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes15.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes15.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes15.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes15.Appearance.Options.UseBackColor = True
        Me.btnObservacoes15.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes15.Appearance.Options.UseFont = True
        Me.btnObservacoes15.Appearance.Options.UseForeColor = True
        Me.btnObservacoes15.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes15.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes15.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes15.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes15.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnObservacoes15.Location = New System.Drawing.Point(194, 543)
        Me.btnObservacoes15.Name = "btnObservacoes15"
        Me.btnObservacoes15.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes15.TabIndex = 565
        '
        'btnObservacoes14
        '
        Me.btnObservacoes14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes14.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes14.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes14.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes14.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes14.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes14.Appearance.Options.UseBackColor = True
        Me.btnObservacoes14.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes14.Appearance.Options.UseFont = True
        Me.btnObservacoes14.Appearance.Options.UseForeColor = True
        Me.btnObservacoes14.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes14.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes14.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes14.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes14.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnObservacoes14.Location = New System.Drawing.Point(110, 543)
        Me.btnObservacoes14.Name = "btnObservacoes14"
        Me.btnObservacoes14.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes14.TabIndex = 564
        '
        'btnObservacoes13
        '
        Me.btnObservacoes13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes13.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes13.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes13.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes13.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes13.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes13.Appearance.Options.UseBackColor = True
        Me.btnObservacoes13.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes13.Appearance.Options.UseFont = True
        Me.btnObservacoes13.Appearance.Options.UseForeColor = True
        Me.btnObservacoes13.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes13.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes13.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes13.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes13.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnObservacoes13.Location = New System.Drawing.Point(26, 543)
        Me.btnObservacoes13.Name = "btnObservacoes13"
        Me.btnObservacoes13.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes13.TabIndex = 563
        '
        'btnProduto25
        '
        Me.btnProduto25.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto25.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto25.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto25.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto25.Appearance.Options.UseBackColor = True
        Me.btnProduto25.BordaRedonda = 10
        Me.btnProduto25.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto25.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto25.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto25.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto25.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto25.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto25.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto25.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto25.Imagem = Nothing
        Me.btnProduto25.Location = New System.Drawing.Point(26, 451)
        Me.btnProduto25.Name = "btnProduto25"
        Me.btnProduto25.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto25.TabIndex = 515
        Me.btnProduto25.TagBotao = Nothing
        Me.btnProduto25.TextoBotao = Nothing
        Me.btnProduto25.ToolTipBotao = Nothing
        '
        'btnProduto26
        '
        Me.btnProduto26.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto26.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto26.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto26.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto26.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto26.Appearance.Options.UseBackColor = True
        Me.btnProduto26.BordaRedonda = 10
        Me.btnProduto26.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto26.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto26.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto26.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto26.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto26.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto26.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto26.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto26.Imagem = Nothing
        Me.btnProduto26.Location = New System.Drawing.Point(110, 451)
        Me.btnProduto26.Name = "btnProduto26"
        Me.btnProduto26.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto26.TabIndex = 516
    End Sub
End Class
