Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum.Properties.Caption = "NENHUM"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum.TabIndex = 3
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha.Location = New System.Drawing.Point(16, 72)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha.Name = "chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha.Properties.Caption = "COZINHA"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha.Size = New System.Drawing.Size(104, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha.TabIndex = 2
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal_Bar
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Bar.Location = New System.Drawing.Point(16, 48)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Bar.Name = "chkBoqueta_Imprimir_Balcao_Fiscal_Bar"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Bar.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Bar.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Bar.Properties.Caption = "BAR"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Bar.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Bar.TabIndex = 1
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Bar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal_Copa
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa.Location = New System.Drawing.Point(16, 120)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa.Name = "chkBoqueta_Imprimir_Balcao_Fiscal_Copa"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa.Properties.Caption = "COPA"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa.TabIndex = 4
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Fiscal
        '
        Me.chkBoqueta_Imprimir_Balcao_Fiscal.Location = New System.Drawing.Point(16, 24)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal.Name = "chkBoqueta_Imprimir_Balcao_Fiscal"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Fiscal.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Fiscal.Properties.Caption = "Habilitada"
        Me.chkBoqueta_Imprimir_Balcao_Fiscal.Size = New System.Drawing.Size(104, 19)
        Me.chkBoqueta_Imprimir_Balcao_Fiscal.TabIndex = 0
        Me.chkBoqueta_Imprimir_Balcao_Fiscal.ToolTip = "Imprime os produtos de boqueta na impressora de caixa. Se difere da boqueta conven" & _
                "cional porque imprime os produtos agrupados por ponto de produção."
        Me.chkBoqueta_Imprimir_Balcao_Fiscal.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'PnBoquetaEntrega
        '
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega_Copa10)
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega_Copa9)
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega_Copa8)
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega_Copa6)
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega_Copa5)
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega_Copa4)
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega_Copa7)
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega_Copa3)
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega_Copa2)
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega_Nenhum)
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega_Cozinha)
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega_Bar)
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega_Copa)
        Me.PnBoquetaEntrega.Controls.Add(Me.chkBoqueta_Imprimir_Entrega)
        Me.PnBoquetaEntrega.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.PnBoquetaEntrega.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnBoquetaEntrega.Location = New System.Drawing.Point(476, 16)
        Me.PnBoquetaEntrega.Name = "PnBoquetaEntrega"
        Me.PnBoquetaEntrega.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnBoquetaEntrega.Size = New System.Drawing.Size(128, 368)
        Me.PnBoquetaEntrega.TabIndex = 3
        Me.PnBoquetaEntrega.TabStop = False
        Me.PnBoquetaEntrega.Text = "Entrega"
        '
        'chkBoqueta_Imprimir_Entrega_Copa10
        '
        Me.chkBoqueta_Imprimir_Entrega_Copa10.Location = New System.Drawing.Point(16, 336)
        Me.chkBoqueta_Imprimir_Entrega_Copa10.Name = "chkBoqueta_Imprimir_Entrega_Copa10"
        Me.chkBoqueta_Imprimir_Entrega_Copa10.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega_Copa10.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega_Copa10.Properties.Caption = "COPA 10"
        Me.chkBoqueta_Imprimir_Entrega_Copa10.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Entrega_Copa10.TabIndex = 13
        Me.chkBoqueta_Imprimir_Entrega_Copa10.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Entrega_Copa9
        '
        Me.chkBoqueta_Imprimir_Entrega_Copa9.Location = New System.Drawing.Point(16, 312)
        Me.chkBoqueta_Imprimir_Entrega_Copa9.Name = "chkBoqueta_Imprimir_Entrega_Copa9"
        Me.chkBoqueta_Imprimir_Entrega_Copa9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega_Copa9.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega_Copa9.Properties.Caption = "COPA 9"
        Me.chkBoqueta_Imprimir_Entrega_Copa9.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Entrega_Copa9.TabIndex = 12
        Me.chkBoqueta_Imprimir_Entrega_Copa9.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Entrega_Copa8
        '
        Me.chkBoqueta_Imprimir_Entrega_Copa8.Location = New System.Drawing.Point(16, 288)
        Me.chkBoqueta_Imprimir_Entrega_Copa8.Name = "chkBoqueta_Imprimir_Entrega_Copa8"
        Me.chkBoqueta_Imprimir_Entrega_Copa8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega_Copa8.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega_Copa8.Properties.Caption = "COPA 8"
        Me.chkBoqueta_Imprimir_Entrega_Copa8.Size = New System.Drawing.Size(112, 19)
        Me.chkBoqueta_Imprimir_Entrega_Copa8.TabIndex = 11
        Me.chkBoqueta_Imprimir_Entrega_Copa8.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Entrega_Copa6
        '
        Me.chkBoqueta_Imprimir_Entrega_Copa6.Location = New System.Drawing.Point(16, 240)
        Me.chkBoqueta_Imprimir_Entrega_Copa6.Name = "chkBoqueta_Imprimir_Entrega_Copa6"
        Me.chkBoqueta_Imprimir_Entrega_Copa6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega_Copa6.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega_Copa6.Properties.Caption = "COPA 6"
        Me.chkBoqueta_Imprimir_Entrega_Copa6.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Entrega_Copa6.TabIndex = 9
        Me.chkBoqueta_Imprimir_Entrega_Copa6.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Entrega_Copa5
        '
        Me.chkBoqueta_Imprimir_Entrega_Copa5.Location = New System.Drawing.Point(16, 216)
        Me.chkBoqueta_Imprimir_Entrega_Copa5.Name = "chkBoqueta_Imprimir_Entrega_Copa5"
        Me.chkBoqueta_Imprimir_Entrega_Copa5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega_Copa5.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega_Copa5.Properties.Caption = "COPA 5"
        Me.chkBoqueta_Imprimir_Entrega_Copa5.Size = New System.Drawing.Size(112, 19)
        Me.chkBoqueta_Imprimir_Entrega_Copa5.TabIndex = 8
        Me.chkBoqueta_Imprimir_Entrega_Copa5.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Entrega_Copa4
        '
        Me.chkBoqueta_Imprimir_Entrega_Copa4.Location = New System.Drawing.Point(16, 192)
        Me.chkBoqueta_Imprimir_Entrega_Copa4.Name = "chkBoqueta_Imprimir_Entrega_Copa4"
        Me.chkBoqueta_Imprimir_Entrega_Copa4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega_Copa4.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega_Copa4.Properties.Caption = "COPA 4"
        Me.chkBoqueta_Imprimir_Entrega_Copa4.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Entrega_Copa4.TabIndex = 7
        Me.chkBoqueta_Imprimir_Entrega_Copa4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Entrega_Copa7
        '
        Me.chkBoqueta_Imprimir_Entrega_Copa7.Location = New System.Drawing.Point(16, 264)
        Me.chkBoqueta_Imprimir_Entrega_Copa7.Name = "chkBoqueta_Imprimir_Entrega_Copa7"
        Me.chkBoqueta_Imprimir_Entrega_Copa7.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega_Copa7.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega_Copa7.Properties.Caption = "COPA 7"
        Me.chkBoqueta_Imprimir_Entrega_Copa7.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Entrega_Copa7.TabIndex = 10
        Me.chkBoqueta_Imprimir_Entrega_Copa7.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Entrega_Copa3
        '
        Me.chkBoqueta_Imprimir_Entrega_Copa3.Location = New System.Drawing.Point(16, 168)
        Me.chkBoqueta_Imprimir_Entrega_Copa3.Name = "chkBoqueta_Imprimir_Entrega_Copa3"
        Me.chkBoqueta_Imprimir_Entrega_Copa3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega_Copa3.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega_Copa3.Properties.Caption = "COPA 3"
        Me.chkBoqueta_Imprimir_Entrega_Copa3.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Entrega_Copa3.TabIndex = 6
        Me.chkBoqueta_Imprimir_Entrega_Copa3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Entrega_Copa2
        '
        Me.chkBoqueta_Imprimir_Entrega_Copa2.Location = New System.Drawing.Point(16, 144)
        Me.chkBoqueta_Imprimir_Entrega_Copa2.Name = "chkBoqueta_Imprimir_Entrega_Copa2"
        Me.chkBoqueta_Imprimir_Entrega_Copa2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega_Copa2.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega_Copa2.Properties.Caption = "COPA 2"
        Me.chkBoqueta_Imprimir_Entrega_Copa2.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Entrega_Copa2.TabIndex = 5
        Me.chkBoqueta_Imprimir_Entrega_Copa2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Entrega_Nenhum
        '
        Me.chkBoqueta_Imprimir_Entrega_Nenhum.Location = New System.Drawing.Point(16, 96)
        Me.chkBoqueta_Imprimir_Entrega_Nenhum.Name = "chkBoqueta_Imprimir_Entrega_Nenhum"
        Me.chkBoqueta_Imprimir_Entrega_Nenhum.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega_Nenhum.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega_Nenhum.Properties.Caption = "NENHUM"
        Me.chkBoqueta_Imprimir_Entrega_Nenhum.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Entrega_Nenhum.TabIndex = 3
        Me.chkBoqueta_Imprimir_Entrega_Nenhum.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Entrega_Cozinha
        '
        Me.chkBoqueta_Imprimir_Entrega_Cozinha.Location = New System.Drawing.Point(16, 72)
        Me.chkBoqueta_Imprimir_Entrega_Cozinha.Name = "chkBoqueta_Imprimir_Entrega_Cozinha"
        Me.chkBoqueta_Imprimir_Entrega_Cozinha.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega_Cozinha.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega_Cozinha.Properties.Caption = "COZINHA"
        Me.chkBoqueta_Imprimir_Entrega_Cozinha.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Entrega_Cozinha.TabIndex = 2
        Me.chkBoqueta_Imprimir_Entrega_Cozinha.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Entrega_Bar
        '
        Me.chkBoqueta_Imprimir_Entrega_Bar.Location = New System.Drawing.Point(16, 48)
        Me.chkBoqueta_Imprimir_Entrega_Bar.Name = "chkBoqueta_Imprimir_Entrega_Bar"
        Me.chkBoqueta_Imprimir_Entrega_Bar.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega_Bar.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega_Bar.Properties.Caption = "BAR"
        Me.chkBoqueta_Imprimir_Entrega_Bar.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Entrega_Bar.TabIndex = 1
        Me.chkBoqueta_Imprimir_Entrega_Bar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Entrega_Copa
        '
        Me.chkBoqueta_Imprimir_Entrega_Copa.Location = New System.Drawing.Point(16, 120)
        Me.chkBoqueta_Imprimir_Entrega_Copa.Name = "chkBoqueta_Imprimir_Entrega_Copa"
        Me.chkBoqueta_Imprimir_Entrega_Copa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega_Copa.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega_Copa.Properties.Caption = "COPA"
        Me.chkBoqueta_Imprimir_Entrega_Copa.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Entrega_Copa.TabIndex = 4
        Me.chkBoqueta_Imprimir_Entrega_Copa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Entrega
        '
        Me.chkBoqueta_Imprimir_Entrega.Location = New System.Drawing.Point(16, 24)
        Me.chkBoqueta_Imprimir_Entrega.Name = "chkBoqueta_Imprimir_Entrega"
        Me.chkBoqueta_Imprimir_Entrega.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Entrega.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Entrega.Properties.Caption = "Habilitada"
        Me.chkBoqueta_Imprimir_Entrega.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Entrega.TabIndex = 0
        Me.chkBoqueta_Imprimir_Entrega.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'PnBoquetaBalcao
        '
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Copa10)
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Copa9)
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Copa8)
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Copa6)
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Copa5)
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Copa4)
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Copa7)
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Copa3)
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Copa2)
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Nenhum)
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Cozinha)
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Bar)
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao_Copa)
        Me.PnBoquetaBalcao.Controls.Add(Me.chkBoqueta_Imprimir_Balcao)
        Me.PnBoquetaBalcao.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.PnBoquetaBalcao.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnBoquetaBalcao.Location = New System.Drawing.Point(324, 16)
        Me.PnBoquetaBalcao.Name = "PnBoquetaBalcao"
        Me.PnBoquetaBalcao.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnBoquetaBalcao.Size = New System.Drawing.Size(128, 368)
        Me.PnBoquetaBalcao.TabIndex = 2
        Me.PnBoquetaBalcao.TabStop = False
        Me.PnBoquetaBalcao.Text = "Balcão"
        '
        'chkBoqueta_Imprimir_Balcao_Copa10
        '
        Me.chkBoqueta_Imprimir_Balcao_Copa10.Location = New System.Drawing.Point(16, 336)
        Me.chkBoqueta_Imprimir_Balcao_Copa10.Name = "chkBoqueta_Imprimir_Balcao_Copa10"
        Me.chkBoqueta_Imprimir_Balcao_Copa10.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Copa10.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Copa10.Properties.Caption = "COPA 10"
        Me.chkBoqueta_Imprimir_Balcao_Copa10.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Balcao_Copa10.TabIndex = 13
        Me.chkBoqueta_Imprimir_Balcao_Copa10.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Copa9
        '
        Me.chkBoqueta_Imprimir_Balcao_Copa9.Location = New System.Drawing.Point(16, 312)
        Me.chkBoqueta_Imprimir_Balcao_Copa9.Name = "chkBoqueta_Imprimir_Balcao_Copa9"
        Me.chkBoqueta_Imprimir_Balcao_Copa9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Copa9.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Copa9.Properties.Caption = "COPA 9"
        Me.chkBoqueta_Imprimir_Balcao_Copa9.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Balcao_Copa9.TabIndex = 12
        Me.chkBoqueta_Imprimir_Balcao_Copa9.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Copa8
        '
        Me.chkBoqueta_Imprimir_Balcao_Copa8.Location = New System.Drawing.Point(16, 288)
        Me.chkBoqueta_Imprimir_Balcao_Copa8.Name = "chkBoqueta_Imprimir_Balcao_Copa8"
        Me.chkBoqueta_Imprimir_Balcao_Copa8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Copa8.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Copa8.Properties.Caption = "COPA 8"
        Me.chkBoqueta_Imprimir_Balcao_Copa8.Size = New System.Drawing.Size(112, 19)
        Me.chkBoqueta_Imprimir_Balcao_Copa8.TabIndex = 11
        Me.chkBoqueta_Imprimir_Balcao_Copa8.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Copa6
        '
        Me.chkBoqueta_Imprimir_Balcao_Copa6.Location = New System.Drawing.Point(16, 240)
        Me.chkBoqueta_Imprimir_Balcao_Copa6.Name = "chkBoqueta_Imprimir_Balcao_Copa6"
        Me.chkBoqueta_Imprimir_Balcao_Copa6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Copa6.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Copa6.Properties.Caption = "COPA 6"
        Me.chkBoqueta_Imprimir_Balcao_Copa6.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Balcao_Copa6.TabIndex = 9
        Me.chkBoqueta_Imprimir_Balcao_Copa6.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Copa5
        '
        Me.chkBoqueta_Imprimir_Balcao_Copa5.Location = New System.Drawing.Point(16, 216)
        Me.chkBoqueta_Imprimir_Balcao_Copa5.Name = "chkBoqueta_Imprimir_Balcao_Copa5"
        Me.chkBoqueta_Imprimir_Balcao_Copa5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Copa5.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Copa5.Properties.Caption = "COPA 5"
        Me.chkBoqueta_Imprimir_Balcao_Copa5.Size = New System.Drawing.Size(112, 19)
        Me.chkBoqueta_Imprimir_Balcao_Copa5.TabIndex = 8
        Me.chkBoqueta_Imprimir_Balcao_Copa5.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Copa4
        '
        Me.chkBoqueta_Imprimir_Balcao_Copa4.Location = New System.Drawing.Point(16, 192)
        Me.chkBoqueta_Imprimir_Balcao_Copa4.Name = "chkBoqueta_Imprimir_Balcao_Copa4"
        Me.chkBoqueta_Imprimir_Balcao_Copa4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Copa4.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Copa4.Properties.Caption = "COPA 4"
        Me.chkBoqueta_Imprimir_Balcao_Copa4.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Balcao_Copa4.TabIndex = 7
        Me.chkBoqueta_Imprimir_Balcao_Copa4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Copa7
        '
        Me.chkBoqueta_Imprimir_Balcao_Copa7.Location = New System.Drawing.Point(16, 264)
        Me.chkBoqueta_Imprimir_Balcao_Copa7.Name = "chkBoqueta_Imprimir_Balcao_Copa7"
        Me.chkBoqueta_Imprimir_Balcao_Copa7.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Copa7.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Copa7.Properties.Caption = "COPA 7"
        Me.chkBoqueta_Imprimir_Balcao_Copa7.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Balcao_Copa7.TabIndex = 10
        Me.chkBoqueta_Imprimir_Balcao_Copa7.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Copa3
        '
        Me.chkBoqueta_Imprimir_Balcao_Copa3.Location = New System.Drawing.Point(16, 168)
        Me.chkBoqueta_Imprimir_Balcao_Copa3.Name = "chkBoqueta_Imprimir_Balcao_Copa3"
        Me.chkBoqueta_Imprimir_Balcao_Copa3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Copa3.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Copa3.Properties.Caption = "COPA 3"
        Me.chkBoqueta_Imprimir_Balcao_Copa3.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Balcao_Copa3.TabIndex = 6
        Me.chkBoqueta_Imprimir_Balcao_Copa3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Copa2
        '
        Me.chkBoqueta_Imprimir_Balcao_Copa2.Location = New System.Drawing.Point(16, 144)
        Me.chkBoqueta_Imprimir_Balcao_Copa2.Name = "chkBoqueta_Imprimir_Balcao_Copa2"
        Me.chkBoqueta_Imprimir_Balcao_Copa2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Copa2.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Copa2.Properties.Caption = "COPA 2"
        Me.chkBoqueta_Imprimir_Balcao_Copa2.Size = New System.Drawing.Size(104, 19)
        Me.chkBoqueta_Imprimir_Balcao_Copa2.TabIndex = 5
        Me.chkBoqueta_Imprimir_Balcao_Copa2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Nenhum
        '
        Me.chkBoqueta_Imprimir_Balcao_Nenhum.Location = New System.Drawing.Point(16, 96)
        Me.chkBoqueta_Imprimir_Balcao_Nenhum.Name = "chkBoqueta_Imprimir_Balcao_Nenhum"
        Me.chkBoqueta_Imprimir_Balcao_Nenhum.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Nenhum.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Nenhum.Properties.Caption = "NENHUM"
        Me.chkBoqueta_Imprimir_Balcao_Nenhum.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Balcao_Nenhum.TabIndex = 3
        Me.chkBoqueta_Imprimir_Balcao_Nenhum.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Cozinha
        '
        Me.chkBoqueta_Imprimir_Balcao_Cozinha.Location = New System.Drawing.Point(16, 72)
        Me.chkBoqueta_Imprimir_Balcao_Cozinha.Name = "chkBoqueta_Imprimir_Balcao_Cozinha"
        Me.chkBoqueta_Imprimir_Balcao_Cozinha.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Cozinha.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Cozinha.Properties.Caption = "COZINHA"
        Me.chkBoqueta_Imprimir_Balcao_Cozinha.Size = New System.Drawing.Size(104, 19)
        Me.chkBoqueta_Imprimir_Balcao_Cozinha.TabIndex = 2
        Me.chkBoqueta_Imprimir_Balcao_Cozinha.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Bar
        '
        Me.chkBoqueta_Imprimir_Balcao_Bar.Location = New System.Drawing.Point(16, 48)
        Me.chkBoqueta_Imprimir_Balcao_Bar.Name = "chkBoqueta_Imprimir_Balcao_Bar"
        Me.chkBoqueta_Imprimir_Balcao_Bar.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Bar.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Bar.Properties.Caption = "BAR"
        Me.chkBoqueta_Imprimir_Balcao_Bar.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Balcao_Bar.TabIndex = 1
        Me.chkBoqueta_Imprimir_Balcao_Bar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao_Copa
        '
        Me.chkBoqueta_Imprimir_Balcao_Copa.Location = New System.Drawing.Point(16, 120)
        Me.chkBoqueta_Imprimir_Balcao_Copa.Name = "chkBoqueta_Imprimir_Balcao_Copa"
        Me.chkBoqueta_Imprimir_Balcao_Copa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao_Copa.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao_Copa.Properties.Caption = "COPA"
        Me.chkBoqueta_Imprimir_Balcao_Copa.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Balcao_Copa.TabIndex = 4
        Me.chkBoqueta_Imprimir_Balcao_Copa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Balcao
        '
        Me.chkBoqueta_Imprimir_Balcao.Location = New System.Drawing.Point(16, 24)
        Me.chkBoqueta_Imprimir_Balcao.Name = "chkBoqueta_Imprimir_Balcao"
        Me.chkBoqueta_Imprimir_Balcao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Balcao.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Balcao.Properties.Caption = "Habilitada"
        Me.chkBoqueta_Imprimir_Balcao.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Balcao.TabIndex = 0
        Me.chkBoqueta_Imprimir_Balcao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'PnBoquetaCartao
        '
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao_Copa10)
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao_Copa9)
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao_Copa8)
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao_Copa6)
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao_Copa5)
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao_Copa4)
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao_Copa7)
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao_Copa3)
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao_Copa2)
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao_Nenhum)
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao_Cozinha)
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao_Bar)
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao_Copa)
        Me.PnBoquetaCartao.Controls.Add(Me.chkBoqueta_Imprimir_Cartao)
        Me.PnBoquetaCartao.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.PnBoquetaCartao.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnBoquetaCartao.Location = New System.Drawing.Point(172, 16)
        Me.PnBoquetaCartao.Name = "PnBoquetaCartao"
        Me.PnBoquetaCartao.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnBoquetaCartao.Size = New System.Drawing.Size(128, 368)
        Me.PnBoquetaCartao.TabIndex = 1
        Me.PnBoquetaCartao.TabStop = False
        Me.PnBoquetaCartao.Text = "Cartão"
        '
        'chkBoqueta_Imprimir_Cartao_Copa10
        '
        Me.chkBoqueta_Imprimir_Cartao_Copa10.Location = New System.Drawing.Point(16, 336)
        Me.chkBoqueta_Imprimir_Cartao_Copa10.Name = "chkBoqueta_Imprimir_Cartao_Copa10"
        Me.chkBoqueta_Imprimir_Cartao_Copa10.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao_Copa10.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao_Copa10.Properties.Caption = "COPA 10"
        Me.chkBoqueta_Imprimir_Cartao_Copa10.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Cartao_Copa10.TabIndex = 13
        Me.chkBoqueta_Imprimir_Cartao_Copa10.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Cartao_Copa9
        '
        Me.chkBoqueta_Imprimir_Cartao_Copa9.Location = New System.Drawing.Point(16, 312)
        Me.chkBoqueta_Imprimir_Cartao_Copa9.Name = "chkBoqueta_Imprimir_Cartao_Copa9"
        Me.chkBoqueta_Imprimir_Cartao_Copa9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao_Copa9.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao_Copa9.Properties.Caption = "COPA 9"
        Me.chkBoqueta_Imprimir_Cartao_Copa9.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Cartao_Copa9.TabIndex = 12
        Me.chkBoqueta_Imprimir_Cartao_Copa9.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Cartao_Copa8
        '
        Me.chkBoqueta_Imprimir_Cartao_Copa8.Location = New System.Drawing.Point(16, 288)
        Me.chkBoqueta_Imprimir_Cartao_Copa8.Name = "chkBoqueta_Imprimir_Cartao_Copa8"
        Me.chkBoqueta_Imprimir_Cartao_Copa8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao_Copa8.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao_Copa8.Properties.Caption = "COPA 8"
        Me.chkBoqueta_Imprimir_Cartao_Copa8.Size = New System.Drawing.Size(112, 19)
        Me.chkBoqueta_Imprimir_Cartao_Copa8.TabIndex = 11
        Me.chkBoqueta_Imprimir_Cartao_Copa8.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Cartao_Copa6
        '
        Me.chkBoqueta_Imprimir_Cartao_Copa6.Location = New System.Drawing.Point(16, 240)
        Me.chkBoqueta_Imprimir_Cartao_Copa6.Name = "chkBoqueta_Imprimir_Cartao_Copa6"
        Me.chkBoqueta_Imprimir_Cartao_Copa6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao_Copa6.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao_Copa6.Properties.Caption = "COPA 6"
        Me.chkBoqueta_Imprimir_Cartao_Copa6.Size = New System.Drawing.Size(88, 19)
        Me.chkBoqueta_Imprimir_Cartao_Copa6.TabIndex = 9
        Me.chkBoqueta_Imprimir_Cartao_Copa6.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Cartao_Copa5
        '
        Me.chkBoqueta_Imprimir_Cartao_Copa5.Location = New System.Drawing.Point(16, 216)
        Me.chkBoqueta_Imprimir_Cartao_Copa5.Name = "chkBoqueta_Imprimir_Cartao_Copa5"
        Me.chkBoqueta_Imprimir_Cartao_Copa5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao_Copa5.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao_Copa5.Properties.Caption = "COPA 5"
        Me.chkBoqueta_Imprimir_Cartao_Copa5.Size = New System.Drawing.Size(112, 19)
        Me.chkBoqueta_Imprimir_Cartao_Copa5.TabIndex = 8
        Me.chkBoqueta_Imprimir_Cartao_Copa5.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Cartao_Copa4
        '
        Me.chkBoqueta_Imprimir_Cartao_Copa4.Location = New System.Drawing.Point(16, 192)
        Me.chkBoqueta_Imprimir_Cartao_Copa4.Name = "chkBoqueta_Imprimir_Cartao_Copa4"
        Me.chkBoqueta_Imprimir_Cartao_Copa4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao_Copa4.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao_Copa4.Properties.Caption = "COPA 4"
        Me.chkBoqueta_Imprimir_Cartao_Copa4.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Cartao_Copa4.TabIndex = 7
        Me.chkBoqueta_Imprimir_Cartao_Copa4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Cartao_Copa7
        '
        Me.chkBoqueta_Imprimir_Cartao_Copa7.Location = New System.Drawing.Point(16, 264)
        Me.chkBoqueta_Imprimir_Cartao_Copa7.Name = "chkBoqueta_Imprimir_Cartao_Copa7"
        Me.chkBoqueta_Imprimir_Cartao_Copa7.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao_Copa7.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao_Copa7.Properties.Caption = "COPA 7"
        Me.chkBoqueta_Imprimir_Cartao_Copa7.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Cartao_Copa7.TabIndex = 10
        Me.chkBoqueta_Imprimir_Cartao_Copa7.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Cartao_Copa3
        '
        Me.chkBoqueta_Imprimir_Cartao_Copa3.Location = New System.Drawing.Point(16, 168)
        Me.chkBoqueta_Imprimir_Cartao_Copa3.Name = "chkBoqueta_Imprimir_Cartao_Copa3"
        Me.chkBoqueta_Imprimir_Cartao_Copa3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao_Copa3.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao_Copa3.Properties.Caption = "COPA 3"
        Me.chkBoqueta_Imprimir_Cartao_Copa3.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Cartao_Copa3.TabIndex = 6
        Me.chkBoqueta_Imprimir_Cartao_Copa3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Cartao_Copa2
        '
        Me.chkBoqueta_Imprimir_Cartao_Copa2.Location = New System.Drawing.Point(16, 144)
        Me.chkBoqueta_Imprimir_Cartao_Copa2.Name = "chkBoqueta_Imprimir_Cartao_Copa2"
        Me.chkBoqueta_Imprimir_Cartao_Copa2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao_Copa2.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao_Copa2.Properties.Caption = "COPA 2"
        Me.chkBoqueta_Imprimir_Cartao_Copa2.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Cartao_Copa2.TabIndex = 5
        Me.chkBoqueta_Imprimir_Cartao_Copa2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Cartao_Nenhum
        '
        Me.chkBoqueta_Imprimir_Cartao_Nenhum.Location = New System.Drawing.Point(16, 96)
        Me.chkBoqueta_Imprimir_Cartao_Nenhum.Name = "chkBoqueta_Imprimir_Cartao_Nenhum"
        Me.chkBoqueta_Imprimir_Cartao_Nenhum.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBoqueta_Imprimir_Cartao_Nenhum.Properties.Appearance.Options.UseForeColor = True
        Me.chkBoqueta_Imprimir_Cartao_Nenhum.Properties.Caption = "NENHUM"
        Me.chkBoqueta_Imprimir_Cartao_Nenhum.Size = New System.Drawing.Size(96, 19)
        Me.chkBoqueta_Imprimir_Cartao_Nenhum.TabIndex = 3
        Me.chkBoqueta_Imprimir_Cartao_Nenhum.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBoqueta_Imprimir_Cartao_Cozinha
        '
        Me.chkBoqueta_Imprimir_Cartao_Cozinha.Location = New System.Drawing.Point(16, 72)
        Me.chkBoqueta_Imprimir_Cartao_Cozinha.Name = "chkBoqueta_Imprimir_Cartao_Cozinha"
    End Sub

End Class
