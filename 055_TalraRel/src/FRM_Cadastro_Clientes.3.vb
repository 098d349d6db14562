Imports Classes.ModRegistro
Imports Classes.funcoesNET
Imports Classes.GeradorSQL_FB


Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository

Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Cadastro_Clientes))
        ' 
        ' chkMalaDireta
        ' 
        Me.chkMalaDireta.Size = New System.Drawing.Size(88, 19)
        Me.chkMalaDireta.TabIndex = 2
        Me.chkMalaDireta.Text = "Mala Direta"
        ' 
        ' txtTipoCliente
        ' 
        Me.txtTipoCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTipoCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTipoCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTipoCliente.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtTipoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtTipoCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtTipoCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtTipoCliente.Location = New System.Drawing.Point(80, 164)
        Me.txtTipoCliente.MaxLength = 100
        Me.txtTipoCliente.Name = "txtTipoCliente"
        Me.txtTipoCliente.Size = New System.Drawing.Size(184, 20)
        Me.txtTipoCliente.TabIndex = 11
        Me.txtTipoCliente.Tag = "OBRIGATORIO"
        Me.txtTipoCliente.Text = "CLIENTE VIP"
        ' 
        ' lblTipoCliente
        ' 
        Me.lblTipoCliente.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipoCliente.Location = New System.Drawing.Point(80, 150)
        Me.lblTipoCliente.Name = "lblTipoCliente"
        Me.lblTipoCliente.Size = New System.Drawing.Size(72, 12)
        Me.lblTipoCliente.TabIndex = 262
        Me.lblTipoCliente.Text = "Tipo"
        Me.lblTipoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' chkHomem
        ' 
        Me.chkHomem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHomem.ForeColor = System.Drawing.Color.Navy
        Me.chkHomem.Image = Nothing
        Me.chkHomem.Location = New System.Drawing.Point(104, 44)
        Me.chkHomem.Name = "chkHomem"
        Me.chkHomem.Size = New System.Drawing.Size(72, 19)
        Me.chkHomem.TabIndex = 1
        Me.chkHomem.Text = "Homem"
        ' 
        ' lblCidade
        ' 
        Me.lblCidade.BackColor = System.Drawing.Color.Transparent
        Me.lblCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidade.ForeColor = System.Drawing.Color.Red
        Me.lblCidade.Location = New System.Drawing.Point(288, 228)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(120, 12)
        Me.lblCidade.TabIndex = 226
        Me.lblCidade.Text = "Cidade a Corrigir"
        Me.lblCidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' txtContadorCEP
        ' 
        Me.txtContadorCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtContadorCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtContadorCEP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtContadorCEP.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtContadorCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContadorCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtContadorCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtContadorCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtContadorCEP.Location = New System.Drawing.Point(8, 164)
        Me.txtContadorCEP.MaxLength = 100
        Me.txtContadorCEP.Name = "txtContadorCEP"
        Me.txtContadorCEP.Size = New System.Drawing.Size(56, 20)
        Me.txtContadorCEP.TabIndex = 10
        Me.txtContadorCEP.Text = "Count CEP"
        Me.txtContadorCEP.Visible = False
        ' 
        ' txtCNPJ
        ' 
        Me.txtCNPJ.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCNPJ.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtCNPJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
        Me.txtCNPJ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtCNPJ.Location = New System.Drawing.Point(8, 120)
        Me.txtCNPJ.MaxLength = 20
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Size = New System.Drawing.Size(152, 20)
        Me.txtCNPJ.TabIndex = 2
        Me.txtCNPJ.Text = "11.222.333/0001-81"
        ' 
        ' lblCNPJ
        ' 
        Me.lblCNPJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNPJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCNPJ.Location = New System.Drawing.Point(8, 104)
        Me.lblCNPJ.Name = "lblCNPJ"
        Me.lblCNPJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCNPJ.Size = New System.Drawing.Size(104, 12)
        Me.lblCNPJ.TabIndex = 4
        Me.lblCNPJ.Text = "CNPJ"
        Me.lblCNPJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' txtIE
        ' 
        Me.txtIE.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIE.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtIE.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIE.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtIE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIE.ForeColor = System.Drawing.Color.Navy
        Me.txtIE.Formatacao = Controles.TextoNumerico.TipoFormatacao.IE
        Me.txtIE.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtIE.Location = New System.Drawing.Point(8, 160)
        Me.txtIE.MaxLength = 20
        Me.txtIE.Name = "txtIE"
        Me.txtIE.Size = New System.Drawing.Size(152, 20)
        Me.txtIE.TabIndex = 3
        Me.txtIE.Text = "11.222.333/0001-81"
        ' 
        ' lblIE
        ' 
        Me.lblIE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIE.Location = New System.Drawing.Point(8, 144)
        Me.lblIE.Name = "lblIE"
        Me.lblIE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIE.Size = New System.Drawing.Size(104, 12)
        Me.lblIE.TabIndex = 250
        Me.lblIE.Text = "Inscrição Estadual"
        Me.lblIE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' txtWWW
        ' 
        Me.txtWWW.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtWWW.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtWWW.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtWWW.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtWWW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWW.ForeColor = System.Drawing.Color.Navy
        Me.txtWWW.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtWWW.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtWWW.Location = New System.Drawing.Point(8, 80)
        Me.txtWWW.MaxLength = 100
        Me.txtWWW.Name = "txtWWW"
        Me.txtWWW.Size = New System.Drawing.Size(168, 20)
        Me.txtWWW.TabIndex = 1
        Me.txtWWW.Text = "www.empresa.example"
        ' 
        ' lblWWW
        ' 
        Me.lblWWW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWWW.Location = New System.Drawing.Point(8, 64)
        Me.lblWWW.Name = "lblWWW"
        Me.lblWWW.Size = New System.Drawing.Size(72, 12)
        Me.lblWWW.TabIndex = 247
        Me.lblWWW.Text = "Home Page"
        Me.lblWWW.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' PowerButtonOperacoes
        ' 
        Me.PowerButtonOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.PopupMenuLooksOutlookStyle
        Me.PowerButtonOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonOperacoes.BorderColor = System.Drawing.Color.FromArgb((CType((0), Int32)), (CType((0), Int32)), (CType((0), Int32)))
        Me.PowerButtonOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
        Me.PowerButtonOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0F)
        Me.PowerButtonOperacoes.DisabledGradient = True
        Me.PowerButtonOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb((CType((203), Int32)), (CType((225), Int32)), (CType((252), Int32)))
        Me.PowerButtonOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb((CType((125), Int32)), (CType((165), Int32)), (CType((224), Int32)))
        Me.PowerButtonOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb((CType((255), Int32)), (CType((0), Int32)), (CType((255), Int32)))
        Me.PowerButtonOperacoes.DownBorderColor = System.Drawing.Color.FromArgb((CType((0), Int32)), (CType((0), Int32)), (CType((128), Int32)))
        Me.PowerButtonOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25F)
        Me.PowerButtonOperacoes.DownGradient = True
        Me.PowerButtonOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb((CType((247), Int32)), (CType((218), Int32)), (CType((124), Int32)))
        Me.PowerButtonOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb((CType((232), Int32)), (CType((127), Int32)), (CType((8), Int32)))
        Me.PowerButtonOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvVariant2
        Me.PowerButtonOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NoFlat
        Me.PowerButtonOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.Gradient = True
        Me.PowerButtonOperacoes.GradientColor1 = System.Drawing.Color.FromArgb((CType((203), Int32)), (CType((225), Int32)), (CType((252), Int32)))
        Me.PowerButtonOperacoes.GradientColor2 = System.Drawing.Color.FromArgb((CType((125), Int32)), (CType((165), Int32)), (CType((224), Int32)))
        Me.PowerButtonOperacoes.Image = CType(resources.GetObject("PowerButtonOperacoes.Image"), System.Drawing.Image)
        Me.PowerButtonOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.imGrayScale
        Me.PowerButtonOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.imColor
        Me.PowerButtonOperacoes.ImageMargins = "5;4;5;5"
        Me.PowerButtonOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb((CType((255), Int32)), (CType((0), Int32)), (CType((255), Int32)))
        Me.PowerButtonOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PowerButtonOperacoes.Menu = True
        Me.PowerButtonOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.mbsAllButtonWithArrowButton
        Me.PowerButtonOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25F)
        Me.PowerButtonOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuNovo, Me.PbMenuCancelar, Me.PbMenuGravar, Me.PbMenuExcluir, Me.PbMenuFocoPesquisa, Me.PbMenuHistorico, Me.PbMenuAtualizaTaxaEntrega, Me.PbMenuMapa})
        Me.PowerButtonOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PowerButtonOperacoes.MenuSidebar = True
        Me.PowerButtonOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb((CType((0), Int32)), (CType((0), Int32)), (CType((128), Int32)))
        Me.PowerButtonOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Italic)
        Me.PowerButtonOperacoes.MouseInGradient = True
        Me.PowerButtonOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb((CType((255), Int32)), (CType((255), Int32)), (CType((220), Int32)))
        Me.PowerButtonOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb((CType((247), Int32)), (CType((192), Int32)), (CType((91), Int32)))
        Me.PowerButtonOperacoes.Name = "PowerButtonOperacoes"
        Me.PowerButtonOperacoes.ShowDefaultBorder = False
        Me.PowerButtonOperacoes.Size = New System.Drawing.Size(120, 32)
        Me.PowerButtonOperacoes.TabIndex = 7
        Me.PowerButtonOperacoes.TabStop = False
        Me.PowerButtonOperacoes.Text = "&Operações"
        Me.PowerButtonOperacoes.TextMargins = "0;0;-18;0"
        Me.PowerButtonOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.BlueStyle
        ' 
        ' PbMenuNovo
        ' 
        Me.PbMenuNovo.Index = 0
        Me.PbMenuNovo.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuNovo.Text = "Inserir Nova Ficha"
        ' 
        ' PbMenuCancelar
        ' 
        Me.PbMenuCancelar.Enabled = False
        Me.PbMenuCancelar.Index = 1
        Me.PbMenuCancelar.Text = "Cancelar Operação"
        ' 
        ' PbMenuGravar
        ' 
        Me.PbMenuGravar.Index = 2
        Me.PbMenuGravar.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuGravar.Text = "Gravar Dados na Ficha"
        ' 
        ' PbMenuExcluir
        ' 
        Me.PbMenuExcluir.Index = 3
        Me.PbMenuExcluir.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuExcluir.Text = "Elimina Ficha"
        ' 
        ' PbMenuFocoPesquisa
        ' 
        Me.PbMenuFocoPesquisa.Index = 4
        Me.PbMenuFocoPesquisa.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuFocoPesquisa.Text = "Foco Busca"
        ' 
        ' PbMenuHistorico
        ' 
        Me.PbMenuHistorico.Index = 5
        Me.PbMenuHistorico.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuHistorico.Text = "Histórico do Cliente"
        ' 
        ' PbMenuAtualizaTaxaEntrega
        ' 
        Me.PbMenuAtualizaTaxaEntrega.Index = 6
        Me.PbMenuAtualizaTaxaEntrega.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.PbMenuAtualizaTaxaEntrega.Text = "Atualiza Taxa de Entrega"
        ' 
        ' PbMenuMapa
        ' 
        Me.PbMenuMapa.Index = 7
        Me.PbMenuMapa.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuMapaRua, Me.PbMenuMapaCEP})
        Me.PbMenuMapa.Text = "Mapa Google"
        ' 
        ' PbMenuMapaRua
        ' 
        Me.PbMenuMapaRua.Index = 0
        Me.PbMenuMapaRua.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbMenuMapaRua.Text = "Pela Rua"
        ' 
        ' PbMenuMapaCEP
        ' 
        Me.PbMenuMapaCEP.Index = 1
        Me.PbMenuMapaCEP.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.PbMenuMapaCEP.Text = "Pelo CEP"
        ' 
        ' StiOutlookBarInfosProdutos
        ' 
        Me.StiOutlookBarInfosProdutos.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelFoto)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelDelivery)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelCartaoCredito)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelConvenio)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelAssinadas)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelFidelidade)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelAdicionais)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPessoa)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(579, 35)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(204, 510)
        Me.StiOutlookBarInfosProdutos.TabIndex = 2
        ' 
        ' OutlookPanelFoto
        ' 
        Me.OutlookPanelFoto.Collapsed = False
        Me.OutlookPanelFoto.Controls.Add(Me.pboxFoto)
        Me.OutlookPanelFoto.Controls.Add(Me.BtProcurarFoto)
        Me.OutlookPanelFoto.Controls.Add(Me.BtFoto)
        Me.OutlookPanelFoto.Controls.Add(Me.GridControl1)
        Me.OutlookPanelFoto.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelFoto.Location = New System.Drawing.Point(0, 434)
        Me.OutlookPanelFoto.Name = "OutlookPanelFoto"
        Me.OutlookPanelFoto.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelFoto.TabIndex = 7
        Me.OutlookPanelFoto.Text = "Foto"
        ' 
        ' pboxFoto
        ' 
        Me.pboxFoto.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.pboxFoto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pboxFoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pboxFoto.Location = New System.Drawing.Point(25, 32)
        Me.pboxFoto.Name = "pboxFoto"
        Me.pboxFoto.Size = New System.Drawing.Size(167, 177)
        Me.pboxFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxFoto.TabIndex = 425
        Me.pboxFoto.TabStop = False
        Me.pboxFoto.Visible = False
        ' 
        ' BtProcurarFoto
        ' 
        Me.BtProcurarFoto.BackColor = System.Drawing.Color.Transparent
        Me.BtProcurarFoto.Image = Nothing
        Me.BtProcurarFoto.Location = New System.Drawing.Point(80, 214)
        Me.BtProcurarFoto.Name = "BtProcurarFoto"
        Me.BtProcurarFoto.Size = New System.Drawing.Size(60, 22)
        Me.BtProcurarFoto.TabIndex = 281
        Me.BtProcurarFoto.Text = "Procurar"
        ' 
        ' BtFoto
        ' 
        Me.BtFoto.BackColor = System.Drawing.Color.Transparent
        Me.BtFoto.Image = Nothing
        Me.BtFoto.Location = New System.Drawing.Point(8, 214)
        Me.BtFoto.Name = "BtFoto"
        Me.BtFoto.Size = New System.Drawing.Size(60, 22)
        Me.BtFoto.TabIndex = 280
        Me.BtFoto.Text = "Tirar Foto"
        ' 
        ' GridControl1
        ' 
        Me.GridControl1.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(8, 32)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(184, 177)
        Me.GridControl1.TabIndex = 7
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        ' 
        ' GridView1
        ' 
        Me.GridView1.Columns.AddRange(New GridColumn() {Me.colFoto})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFilterPanel = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorzLines = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVertLines = False
        ' 
        ' colFoto
        ' 
        Me.colFoto.Caption = "Foto"
        Me.colFoto.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.colFoto.FieldName = "Foto"
        Me.colFoto.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colFoto.Name = "colFoto"
        Me.colFoto.Visible = True
        Me.colFoto.VisibleIndex = 0
        ' 
        ' RepositoryItemPictureEdit1
        ' 
        Me.RepositoryItemPictureEdit1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.Image
        Me.RepositoryItemPictureEdit1.ReadOnly = True
        Me.RepositoryItemPictureEdit1.ShowMenu = False
        Me.RepositoryItemPictureEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Clip
        ' 
        ' OutlookPanelDelivery
        ' 
        Me.OutlookPanelDelivery.Collapsed = False
        Me.OutlookPanelDelivery.Controls.Add(Me.txtTextoClienteEspecial)
        Me.OutlookPanelDelivery.Controls.Add(Me.lblTextoClienteEspecial)
        Me.OutlookPanelDelivery.Controls.Add(Me.chkClienteEspecial)
        Me.OutlookPanelDelivery.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelDelivery.Location = New System.Drawing.Point(0, 412)
        Me.OutlookPanelDelivery.Name = "OutlookPanelDelivery"
        Me.OutlookPanelDelivery.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelDelivery.TabIndex = 6
        Me.OutlookPanelDelivery.Text = "Entregas"
        ' 
        ' txtTextoClienteEspecial
        ' 
        Me.txtTextoClienteEspecial.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.txtTextoClienteEspecial.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTextoClienteEspecial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTextoClienteEspecial.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTextoClienteEspecial.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtTextoClienteEspecial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTextoClienteEspecial.ForeColor = System.Drawing.Color.Navy
        Me.txtTextoClienteEspecial.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtTextoClienteEspecial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtTextoClienteEspecial.Location = New System.Drawing.Point(8, 72)
        Me.txtTextoClienteEspecial.MaxLength = 255
        Me.txtTextoClienteEspecial.Multiline = True
        Me.txtTextoClienteEspecial.Name = "txtTextoClienteEspecial"
        Me.txtTextoClienteEspecial.Size = New System.Drawing.Size(184, 88)
        Me.txtTextoClienteEspecial.TabIndex = 1
        Me.txtTextoClienteEspecial.Text = "TEXTO SUGESTAO CLIENTE ESPECIAL"
        ' 
        ' lblTextoClienteEspecial
        ' 
        Me.lblTextoClienteEspecial.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoClienteEspecial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTextoClienteEspecial.Location = New System.Drawing.Point(8, 53)
        Me.lblTextoClienteEspecial.Name = "lblTextoClienteEspecial"
        Me.lblTextoClienteEspecial.Size = New System.Drawing.Size(96, 16)
        Me.lblTextoClienteEspecial.TabIndex = 281
        Me.lblTextoClienteEspecial.Text = "Texto Sugestão"
        Me.lblTextoClienteEspecial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' chkClienteEspecial
        ' 
        Me.chkClienteEspecial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClienteEspecial.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkClienteEspecial.Image = Nothing
        Me.chkClienteEspecial.Location = New System.Drawing.Point(8, 28)
        Me.chkClienteEspecial.Name = "chkClienteEspecial"
        Me.chkClienteEspecial.Size = New System.Drawing.Size(112, 19)
        Me.chkClienteEspecial.TabIndex = 0
        Me.chkClienteEspecial.Text = "Cliente Especial"
        ' 
        ' OutlookPanelCartaoCredito
        ' 
        Me.OutlookPanelCartaoCredito.Collapsed = False
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.lblNumeroCartaoCredito)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtValidadeCartao)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtCartaoCredito)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.lblCartaoCredito)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.Label3)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.Label2)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtCodSegurancaCartao)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtNumeroCartaoCredito)
        Me.OutlookPanelCartaoCredito.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelCartaoCredito.Location = New System.Drawing.Point(0, 390)
        Me.OutlookPanelCartaoCredito.Name = "OutlookPanelCartaoCredito"
        Me.OutlookPanelCartaoCredito.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelCartaoCredito.TabIndex = 5
        Me.OutlookPanelCartaoCredito.Text = "Cartão de Crédito"
        ' 
        ' lblNumeroCartaoCredito
        ' 
        Me.lblNumeroCartaoCredito.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroCartaoCredito.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumeroCartaoCredito.Location = New System.Drawing.Point(8, 64)
        Me.lblNumeroCartaoCredito.Name = "lblNumeroCartaoCredito"
        Me.lblNumeroCartaoCredito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNumeroCartaoCredito.Size = New System.Drawing.Size(64, 12)
        Me.lblNumeroCartaoCredito.TabIndex = 270
        Me.lblNumeroCartaoCredito.Text = "Nº Cartão"
        Me.lblNumeroCartaoCredito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' txtValidadeCartao
        ' 
        Me.txtValidadeCartao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValidadeCartao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValidadeCartao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValidadeCartao.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtValidadeCartao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValidadeCartao.ForeColor = System.Drawing.Color.Navy
        Me.txtValidadeCartao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtValidadeCartao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtValidadeCartao.Location = New System.Drawing.Point(104, 120)
        Me.txtValidadeCartao.MaxLength = 5
        Me.txtValidadeCartao.Name = "txtValidadeCartao"
        Me.txtValidadeCartao.Size = New System.Drawing.Size(72, 20)
        Me.txtValidadeCartao.TabIndex = 3
        Me.txtValidadeCartao.Text = ""
        ' 
        ' txtCartaoCredito
        ' 
        Me.txtCartaoCredito.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartaoCredito.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCartaoCredito.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartaoCredito.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtCartaoCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartaoCredito.ForeColor = System.Drawing.Color.Navy
        Me.txtCartaoCredito.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCartaoCredito.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtCartaoCredito.Location = New System.Drawing.Point(8, 40)
        Me.txtCartaoCredito.MaxLength = 50
        Me.txtCartaoCredito.Name = "txtCartaoCredito"
        Me.txtCartaoCredito.Size = New System.Drawing.Size(168, 20)
        Me.txtCartaoCredito.TabIndex = 0
        Me.txtCartaoCredito.Text = ""
        ' 
        ' lblCartaoCredito
        ' 
        Me.lblCartaoCredito.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCartaoCredito.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCartaoCredito.Location = New System.Drawing.Point(8, 24)
        Me.lblCartaoCredito.Name = "lblCartaoCredito"
        Me.lblCartaoCredito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCartaoCredito.Size = New System.Drawing.Size(72, 12)
        Me.lblCartaoCredito.TabIndex = 269
        Me.lblCartaoCredito.Text = "Bandeira"
        Me.lblCartaoCredito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label3
        ' 
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(104, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(72, 12)
        Me.Label3.TabIndex = 278
        Me.Label3.Text = "Validade"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label2
        ' 
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(64, 12)
        Me.Label2.TabIndex = 276
        Me.Label2.Text = "Segurança"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' txtCodSegurancaCartao
        ' 
        Me.txtCodSegurancaCartao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodSegurancaCartao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodSegurancaCartao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodSegurancaCartao.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtCodSegurancaCartao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodSegurancaCartao.ForeColor = System.Drawing.Color.Navy
        Me.txtCodSegurancaCartao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCodSegurancaCartao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtCodSegurancaCartao.Location = New System.Drawing.Point(8, 120)
        Me.txtCodSegurancaCartao.MaxLength = 10
        Me.txtCodSegurancaCartao.Name = "txtCodSegurancaCartao"
        Me.txtCodSegurancaCartao.Size = New System.Drawing.Size(72, 20)
        Me.txtCodSegurancaCartao.TabIndex = 2
        Me.txtCodSegurancaCartao.Text = ""
        ' 
        ' txtNumeroCartaoCredito
        ' 
        Me.txtNumeroCartaoCredito.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroCartaoCredito.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNumeroCartaoCredito.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroCartaoCredito.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtNumeroCartaoCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroCartaoCredito.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroCartaoCredito.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtNumeroCartaoCredito.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtNumeroCartaoCredito.Location = New System.Drawing.Point(8, 80)
        Me.txtNumeroCartaoCredito.MaxLength = 50
        Me.txtNumeroCartaoCredito.Name = "txtNumeroCartaoCredito"
        Me.txtNumeroCartaoCredito.Size = New System.Drawing.Size(168, 20)
        Me.txtNumeroCartaoCredito.TabIndex = 1
        Me.txtNumeroCartaoCredito.Text = ""
        ' 
        ' OutlookPanelConvenio
        ' 
        Me.OutlookPanelConvenio.Collapsed = False
        Me.OutlookPanelConvenio.Controls.Add(Me.txtNumeroCracha)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label12)
        Me.OutlookPanelConvenio.Controls.Add(Me.txtNomeTipoFuncionario)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label10)
        Me.OutlookPanelConvenio.Controls.Add(Me.txtCodigoTipoFuncionario)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label9)
        Me.OutlookPanelConvenio.Controls.Add(Me.txtNomeSetorEmpresa)
        Me.OutlookPanelConvenio.Controls.Add(Me.txtCodigoSetorEmpresa)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label8)
        Me.OutlookPanelConvenio.Controls.Add(Me.txtNomeEmpresa)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label7)
        Me.OutlookPanelConvenio.Controls.Add(Me.txtCNPJEmpresa)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label6)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label11)
        Me.OutlookPanelConvenio.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelConvenio.Location = New System.Drawing.Point(0, 368)
        Me.OutlookPanelConvenio.Name = "OutlookPanelConvenio"
        Me.OutlookPanelConvenio.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelConvenio.TabIndex = 4
        Me.OutlookPanelConvenio.Text = "Convênio"
        ' 
        ' txtNumeroCracha
        ' 
        Me.txtNumeroCracha.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroCracha.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNumeroCracha.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroCracha.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtNumeroCracha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroCracha.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroCracha.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumeroCracha.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtNumeroCracha.Location = New System.Drawing.Point(8, 120)
        Me.txtNumeroCracha.MaxLength = 12
        Me.txtNumeroCracha.Name = "txtNumeroCracha"
        Me.txtNumeroCracha.Size = New System.Drawing.Size(168, 20)
        Me.txtNumeroCracha.TabIndex = 2
        Me.txtNumeroCracha.Text = "123456789012"
        ' 
        ' Label12
        ' 
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(8, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 12)
        Me.Label12.TabIndex = 300
        Me.Label12.Text = "Número Crachá"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' txtNomeTipoFuncionario
        ' 
        Me.txtNomeTipoFuncionario.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeTipoFuncionario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNomeTipoFuncionario.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeTipoFuncionario.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtNomeTipoFuncionario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeTipoFuncionario.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeTipoFuncionario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtNomeTipoFuncionario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtNomeTipoFuncionario.Location = New System.Drawing.Point(57, 200)
        Me.txtNomeTipoFuncionario.MaxLength = 20
        Me.txtNomeTipoFuncionario.Name = "txtNomeTipoFuncionario"
        Me.txtNomeTipoFuncionario.Size = New System.Drawing.Size(119, 20)
        Me.txtNomeTipoFuncionario.TabIndex = 6
        Me.txtNomeTipoFuncionario.Text = "ESTAGIARIO"
        ' 
        ' Label10
        ' 
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(49, 200)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(8, 16)
        Me.Label10.TabIndex = 297
        Me.Label10.Text = "-"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' txtCodigoTipoFuncionario
        ' 
        Me.txtCodigoTipoFuncionario.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoTipoFuncionario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoTipoFuncionario.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoTipoFuncionario.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtCodigoTipoFuncionario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoTipoFuncionario.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoTipoFuncionario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoTipoFuncionario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtCodigoTipoFuncionario.Location = New System.Drawing.Point(8, 200)
        Me.txtCodigoTipoFuncionario.MaxLength = 2
        Me.txtCodigoTipoFuncionario.Name = "txtCodigoTipoFuncionario"
        Me.txtCodigoTipoFuncionario.Size = New System.Drawing.Size(40, 20)
        Me.txtCodigoTipoFuncionario.TabIndex = 5
        Me.txtCodigoTipoFuncionario.Text = "01"
        Me.txtCodigoTipoFuncionario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' Label9
        ' 
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 12)
        Me.Label9.TabIndex = 295
        Me.Label9.Text = "Tipo"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' txtNomeSetorEmpresa
        ' 
        Me.txtNomeSetorEmpresa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeSetorEmpresa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNomeSetorEmpresa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeSetorEmpresa.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtNomeSetorEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeSetorEmpresa.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeSetorEmpresa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtNomeSetorEmpresa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtNomeSetorEmpresa.Location = New System.Drawing.Point(57, 160)
        Me.txtNomeSetorEmpresa.MaxLength = 40
        Me.txtNomeSetorEmpresa.Name = "txtNomeSetorEmpresa"
        Me.txtNomeSetorEmpresa.Size = New System.Drawing.Size(119, 20)
        Me.txtNomeSetorEmpresa.TabIndex = 4
        Me.txtNomeSetorEmpresa.Text = "INFORMATICA"
        ' 
        ' txtCodigoSetorEmpresa
        ' 
        Me.txtCodigoSetorEmpresa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoSetorEmpresa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoSetorEmpresa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoSetorEmpresa.Foco = Controles.TextoNumerico.TipoGotFocus.Manter
        Me.txtCodigoSetorEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoSetorEmpresa.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoSetorEmpresa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoSetorEmpresa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Windows
        Me.txtCodigoSetorEmpresa.Location = New System.Drawing.Point(8, 160)
        Me.txtCodigoSetorEmpresa.MaxLength = 10
        Me.txtCodigoSetorEmpresa.Name = "txtCodigoSetorEmpresa"
        Me.txtCodigoSetorEmpresa.Size = New System.Drawing.Size(40, 20)
        Me.txtCodigoSetorEmpresa.TabIndex = 3
        Me.txtCodigoSetorEmpresa.Text = "316"
        Me.txtCodigoSetorEmpresa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' Label8
        ' 
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 12)
    End Sub


End Class
