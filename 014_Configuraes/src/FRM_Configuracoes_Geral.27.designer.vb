Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart21()
        Me.chkMonitor_Imprimir_Entrega_Copa2.Location = New System.Drawing.Point(16, 144)
        Me.chkMonitor_Imprimir_Entrega_Copa2.Name = "chkMonitor_Imprimir_Entrega_Copa2"
        Me.chkMonitor_Imprimir_Entrega_Copa2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega_Copa2.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega_Copa2.Properties.Caption = "COPA 2"
        Me.chkMonitor_Imprimir_Entrega_Copa2.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Entrega_Copa2.TabIndex = 5
        Me.chkMonitor_Imprimir_Entrega_Copa2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Entrega_Nenhum
        '
        Me.chkMonitor_Imprimir_Entrega_Nenhum.Location = New System.Drawing.Point(16, 96)
        Me.chkMonitor_Imprimir_Entrega_Nenhum.Name = "chkMonitor_Imprimir_Entrega_Nenhum"
        Me.chkMonitor_Imprimir_Entrega_Nenhum.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega_Nenhum.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega_Nenhum.Properties.Caption = "NENHUM"
        Me.chkMonitor_Imprimir_Entrega_Nenhum.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Entrega_Nenhum.TabIndex = 3
        Me.chkMonitor_Imprimir_Entrega_Nenhum.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Entrega_Cozinha
        '
        Me.chkMonitor_Imprimir_Entrega_Cozinha.Location = New System.Drawing.Point(16, 72)
        Me.chkMonitor_Imprimir_Entrega_Cozinha.Name = "chkMonitor_Imprimir_Entrega_Cozinha"
        Me.chkMonitor_Imprimir_Entrega_Cozinha.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega_Cozinha.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega_Cozinha.Properties.Caption = "COZINHA"
        Me.chkMonitor_Imprimir_Entrega_Cozinha.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Entrega_Cozinha.TabIndex = 2
        Me.chkMonitor_Imprimir_Entrega_Cozinha.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Entrega_Bar
        '
        Me.chkMonitor_Imprimir_Entrega_Bar.Location = New System.Drawing.Point(16, 48)
        Me.chkMonitor_Imprimir_Entrega_Bar.Name = "chkMonitor_Imprimir_Entrega_Bar"
        Me.chkMonitor_Imprimir_Entrega_Bar.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega_Bar.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega_Bar.Properties.Caption = "BAR"
        Me.chkMonitor_Imprimir_Entrega_Bar.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Entrega_Bar.TabIndex = 1
        Me.chkMonitor_Imprimir_Entrega_Bar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Entrega_Copa
        '
        Me.chkMonitor_Imprimir_Entrega_Copa.Location = New System.Drawing.Point(16, 120)
        Me.chkMonitor_Imprimir_Entrega_Copa.Name = "chkMonitor_Imprimir_Entrega_Copa"
        Me.chkMonitor_Imprimir_Entrega_Copa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega_Copa.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega_Copa.Properties.Caption = "COPA"
        Me.chkMonitor_Imprimir_Entrega_Copa.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Entrega_Copa.TabIndex = 4
        Me.chkMonitor_Imprimir_Entrega_Copa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Entrega
        '
        Me.chkMonitor_Imprimir_Entrega.Location = New System.Drawing.Point(16, 24)
        Me.chkMonitor_Imprimir_Entrega.Name = "chkMonitor_Imprimir_Entrega"
        Me.chkMonitor_Imprimir_Entrega.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega.Properties.Caption = "Habilitada"
        Me.chkMonitor_Imprimir_Entrega.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Entrega.TabIndex = 0
        Me.chkMonitor_Imprimir_Entrega.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'pnlMonitorBalcao
        '
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao_Copa10)
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao_Copa9)
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao_Copa8)
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao_Copa6)
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao_Copa5)
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao_Copa4)
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao_Copa7)
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao_Copa3)
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao_Copa2)
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao_Nenhum)
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao_Cozinha)
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao_Bar)
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao_Copa)
        Me.pnlMonitorBalcao.Controls.Add(Me.chkMonitor_Imprimir_Balcao)
        Me.pnlMonitorBalcao.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.pnlMonitorBalcao.ForeColor = System.Drawing.Color.RoyalBlue
        Me.pnlMonitorBalcao.Location = New System.Drawing.Point(296, 16)
        Me.pnlMonitorBalcao.Name = "pnlMonitorBalcao"
        Me.pnlMonitorBalcao.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.pnlMonitorBalcao.Size = New System.Drawing.Size(128, 368)
        Me.pnlMonitorBalcao.TabIndex = 2
        Me.pnlMonitorBalcao.TabStop = False
        Me.pnlMonitorBalcao.Text = "Balcão"
        '
        'chkMonitor_Imprimir_Balcao_Copa10
        '
        Me.chkMonitor_Imprimir_Balcao_Copa10.Location = New System.Drawing.Point(16, 336)
        Me.chkMonitor_Imprimir_Balcao_Copa10.Name = "chkMonitor_Imprimir_Balcao_Copa10"
        Me.chkMonitor_Imprimir_Balcao_Copa10.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao_Copa10.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao_Copa10.Properties.Caption = "COPA 10"
        Me.chkMonitor_Imprimir_Balcao_Copa10.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Balcao_Copa10.TabIndex = 13
        Me.chkMonitor_Imprimir_Balcao_Copa10.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Balcao_Copa9
        '
        Me.chkMonitor_Imprimir_Balcao_Copa9.Location = New System.Drawing.Point(16, 312)
        Me.chkMonitor_Imprimir_Balcao_Copa9.Name = "chkMonitor_Imprimir_Balcao_Copa9"
        Me.chkMonitor_Imprimir_Balcao_Copa9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao_Copa9.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao_Copa9.Properties.Caption = "COPA 9"
        Me.chkMonitor_Imprimir_Balcao_Copa9.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Balcao_Copa9.TabIndex = 12
        Me.chkMonitor_Imprimir_Balcao_Copa9.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Balcao_Copa8
        '
        Me.chkMonitor_Imprimir_Balcao_Copa8.Location = New System.Drawing.Point(16, 288)
        Me.chkMonitor_Imprimir_Balcao_Copa8.Name = "chkMonitor_Imprimir_Balcao_Copa8"
        Me.chkMonitor_Imprimir_Balcao_Copa8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao_Copa8.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao_Copa8.Properties.Caption = "COPA 8"
        Me.chkMonitor_Imprimir_Balcao_Copa8.Size = New System.Drawing.Size(112, 19)
        Me.chkMonitor_Imprimir_Balcao_Copa8.TabIndex = 11
        Me.chkMonitor_Imprimir_Balcao_Copa8.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Balcao_Copa6
        '
        Me.chkMonitor_Imprimir_Balcao_Copa6.Location = New System.Drawing.Point(16, 240)
        Me.chkMonitor_Imprimir_Balcao_Copa6.Name = "chkMonitor_Imprimir_Balcao_Copa6"
        Me.chkMonitor_Imprimir_Balcao_Copa6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao_Copa6.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao_Copa6.Properties.Caption = "COPA 6"
        Me.chkMonitor_Imprimir_Balcao_Copa6.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Balcao_Copa6.TabIndex = 9
        Me.chkMonitor_Imprimir_Balcao_Copa6.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Balcao_Copa5
        '
        Me.chkMonitor_Imprimir_Balcao_Copa5.Location = New System.Drawing.Point(16, 216)
        Me.chkMonitor_Imprimir_Balcao_Copa5.Name = "chkMonitor_Imprimir_Balcao_Copa5"
        Me.chkMonitor_Imprimir_Balcao_Copa5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao_Copa5.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao_Copa5.Properties.Caption = "COPA 5"
        Me.chkMonitor_Imprimir_Balcao_Copa5.Size = New System.Drawing.Size(112, 19)
        Me.chkMonitor_Imprimir_Balcao_Copa5.TabIndex = 8
        Me.chkMonitor_Imprimir_Balcao_Copa5.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Balcao_Copa4
        '
        Me.chkMonitor_Imprimir_Balcao_Copa4.Location = New System.Drawing.Point(16, 192)
        Me.chkMonitor_Imprimir_Balcao_Copa4.Name = "chkMonitor_Imprimir_Balcao_Copa4"
        Me.chkMonitor_Imprimir_Balcao_Copa4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao_Copa4.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao_Copa4.Properties.Caption = "COPA 4"
        Me.chkMonitor_Imprimir_Balcao_Copa4.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Balcao_Copa4.TabIndex = 7
        Me.chkMonitor_Imprimir_Balcao_Copa4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Balcao_Copa7
        '
        Me.chkMonitor_Imprimir_Balcao_Copa7.Location = New System.Drawing.Point(16, 264)
        Me.chkMonitor_Imprimir_Balcao_Copa7.Name = "chkMonitor_Imprimir_Balcao_Copa7"
        Me.chkMonitor_Imprimir_Balcao_Copa7.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao_Copa7.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao_Copa7.Properties.Caption = "COPA 7"
        Me.chkMonitor_Imprimir_Balcao_Copa7.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Balcao_Copa7.TabIndex = 10
        Me.chkMonitor_Imprimir_Balcao_Copa7.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Balcao_Copa3
        '
        Me.chkMonitor_Imprimir_Balcao_Copa3.Location = New System.Drawing.Point(16, 168)
        Me.chkMonitor_Imprimir_Balcao_Copa3.Name = "chkMonitor_Imprimir_Balcao_Copa3"
        Me.chkMonitor_Imprimir_Balcao_Copa3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao_Copa3.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao_Copa3.Properties.Caption = "COPA 3"
        Me.chkMonitor_Imprimir_Balcao_Copa3.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Balcao_Copa3.TabIndex = 6
        Me.chkMonitor_Imprimir_Balcao_Copa3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Balcao_Copa2
        '
        Me.chkMonitor_Imprimir_Balcao_Copa2.Location = New System.Drawing.Point(16, 144)
        Me.chkMonitor_Imprimir_Balcao_Copa2.Name = "chkMonitor_Imprimir_Balcao_Copa2"
        Me.chkMonitor_Imprimir_Balcao_Copa2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao_Copa2.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao_Copa2.Properties.Caption = "COPA 2"
        Me.chkMonitor_Imprimir_Balcao_Copa2.Size = New System.Drawing.Size(104, 19)
        Me.chkMonitor_Imprimir_Balcao_Copa2.TabIndex = 5
        Me.chkMonitor_Imprimir_Balcao_Copa2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Balcao_Nenhum
        '
        Me.chkMonitor_Imprimir_Balcao_Nenhum.Location = New System.Drawing.Point(16, 96)
        Me.chkMonitor_Imprimir_Balcao_Nenhum.Name = "chkMonitor_Imprimir_Balcao_Nenhum"
        Me.chkMonitor_Imprimir_Balcao_Nenhum.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao_Nenhum.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao_Nenhum.Properties.Caption = "NENHUM"
        Me.chkMonitor_Imprimir_Balcao_Nenhum.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Balcao_Nenhum.TabIndex = 3
        Me.chkMonitor_Imprimir_Balcao_Nenhum.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Balcao_Cozinha
        '
        Me.chkMonitor_Imprimir_Balcao_Cozinha.Location = New System.Drawing.Point(16, 72)
        Me.chkMonitor_Imprimir_Balcao_Cozinha.Name = "chkMonitor_Imprimir_Balcao_Cozinha"
        Me.chkMonitor_Imprimir_Balcao_Cozinha.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao_Cozinha.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao_Cozinha.Properties.Caption = "COZINHA"
        Me.chkMonitor_Imprimir_Balcao_Cozinha.Size = New System.Drawing.Size(104, 19)
        Me.chkMonitor_Imprimir_Balcao_Cozinha.TabIndex = 2
        Me.chkMonitor_Imprimir_Balcao_Cozinha.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Balcao_Bar
        '
        Me.chkMonitor_Imprimir_Balcao_Bar.Location = New System.Drawing.Point(16, 48)
        Me.chkMonitor_Imprimir_Balcao_Bar.Name = "chkMonitor_Imprimir_Balcao_Bar"
        Me.chkMonitor_Imprimir_Balcao_Bar.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao_Bar.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao_Bar.Properties.Caption = "BAR"
        Me.chkMonitor_Imprimir_Balcao_Bar.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Balcao_Bar.TabIndex = 1
        Me.chkMonitor_Imprimir_Balcao_Bar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Balcao_Copa
        '
        Me.chkMonitor_Imprimir_Balcao_Copa.Location = New System.Drawing.Point(16, 120)
        Me.chkMonitor_Imprimir_Balcao_Copa.Name = "chkMonitor_Imprimir_Balcao_Copa"
        Me.chkMonitor_Imprimir_Balcao_Copa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao_Copa.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao_Copa.Properties.Caption = "COPA"
        Me.chkMonitor_Imprimir_Balcao_Copa.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Balcao_Copa.TabIndex = 4
        Me.chkMonitor_Imprimir_Balcao_Copa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Balcao
        '
        Me.chkMonitor_Imprimir_Balcao.Location = New System.Drawing.Point(16, 24)
        Me.chkMonitor_Imprimir_Balcao.Name = "chkMonitor_Imprimir_Balcao"
        Me.chkMonitor_Imprimir_Balcao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Balcao.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Balcao.Properties.Caption = "Habilitada"
        Me.chkMonitor_Imprimir_Balcao.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Balcao.TabIndex = 0
        Me.chkMonitor_Imprimir_Balcao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'pnlMonitorCartao
        '
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao_Copa10)
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao_Copa9)
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao_Copa8)
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao_Copa6)
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao_Copa5)
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao_Copa4)
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao_Copa7)
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao_Copa3)
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao_Copa2)
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao_Nenhum)
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao_Cozinha)
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao_Bar)
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao_Copa)
        Me.pnlMonitorCartao.Controls.Add(Me.chkMonitor_Imprimir_Cartao)
        Me.pnlMonitorCartao.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.pnlMonitorCartao.ForeColor = System.Drawing.Color.RoyalBlue
        Me.pnlMonitorCartao.Location = New System.Drawing.Point(156, 16)
        Me.pnlMonitorCartao.Name = "pnlMonitorCartao"
        Me.pnlMonitorCartao.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.pnlMonitorCartao.Size = New System.Drawing.Size(128, 368)
        Me.pnlMonitorCartao.TabIndex = 1
        Me.pnlMonitorCartao.TabStop = False
        Me.pnlMonitorCartao.Text = "Cartão"
        '
        'chkMonitor_Imprimir_Cartao_Copa10
        '
        Me.chkMonitor_Imprimir_Cartao_Copa10.Location = New System.Drawing.Point(16, 336)
        Me.chkMonitor_Imprimir_Cartao_Copa10.Name = "chkMonitor_Imprimir_Cartao_Copa10"
        Me.chkMonitor_Imprimir_Cartao_Copa10.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao_Copa10.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao_Copa10.Properties.Caption = "COPA 10"
        Me.chkMonitor_Imprimir_Cartao_Copa10.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Cartao_Copa10.TabIndex = 13
        Me.chkMonitor_Imprimir_Cartao_Copa10.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Cartao_Copa9
        '
        Me.chkMonitor_Imprimir_Cartao_Copa9.Location = New System.Drawing.Point(16, 312)
        Me.chkMonitor_Imprimir_Cartao_Copa9.Name = "chkMonitor_Imprimir_Cartao_Copa9"
        Me.chkMonitor_Imprimir_Cartao_Copa9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao_Copa9.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao_Copa9.Properties.Caption = "COPA 9"
        Me.chkMonitor_Imprimir_Cartao_Copa9.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Cartao_Copa9.TabIndex = 12
        Me.chkMonitor_Imprimir_Cartao_Copa9.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Cartao_Copa8
        '
        Me.chkMonitor_Imprimir_Cartao_Copa8.Location = New System.Drawing.Point(16, 288)
        Me.chkMonitor_Imprimir_Cartao_Copa8.Name = "chkMonitor_Imprimir_Cartao_Copa8"
        Me.chkMonitor_Imprimir_Cartao_Copa8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao_Copa8.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao_Copa8.Properties.Caption = "COPA 8"
        Me.chkMonitor_Imprimir_Cartao_Copa8.Size = New System.Drawing.Size(112, 19)
        Me.chkMonitor_Imprimir_Cartao_Copa8.TabIndex = 11
        Me.chkMonitor_Imprimir_Cartao_Copa8.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Cartao_Copa6
        '
        Me.chkMonitor_Imprimir_Cartao_Copa6.Location = New System.Drawing.Point(16, 240)
        Me.chkMonitor_Imprimir_Cartao_Copa6.Name = "chkMonitor_Imprimir_Cartao_Copa6"
        Me.chkMonitor_Imprimir_Cartao_Copa6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao_Copa6.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao_Copa6.Properties.Caption = "COPA 6"
        Me.chkMonitor_Imprimir_Cartao_Copa6.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Cartao_Copa6.TabIndex = 9
        Me.chkMonitor_Imprimir_Cartao_Copa6.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Cartao_Copa5
        '
        Me.chkMonitor_Imprimir_Cartao_Copa5.Location = New System.Drawing.Point(16, 216)
        Me.chkMonitor_Imprimir_Cartao_Copa5.Name = "chkMonitor_Imprimir_Cartao_Copa5"
        Me.chkMonitor_Imprimir_Cartao_Copa5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao_Copa5.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao_Copa5.Properties.Caption = "COPA 5"
        Me.chkMonitor_Imprimir_Cartao_Copa5.Size = New System.Drawing.Size(112, 19)
        Me.chkMonitor_Imprimir_Cartao_Copa5.TabIndex = 8
        Me.chkMonitor_Imprimir_Cartao_Copa5.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Cartao_Copa4
        '
        Me.chkMonitor_Imprimir_Cartao_Copa4.Location = New System.Drawing.Point(16, 192)
        Me.chkMonitor_Imprimir_Cartao_Copa4.Name = "chkMonitor_Imprimir_Cartao_Copa4"
        Me.chkMonitor_Imprimir_Cartao_Copa4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao_Copa4.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao_Copa4.Properties.Caption = "COPA 4"
        Me.chkMonitor_Imprimir_Cartao_Copa4.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Cartao_Copa4.TabIndex = 7
        Me.chkMonitor_Imprimir_Cartao_Copa4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Cartao_Copa7
        '
        Me.chkMonitor_Imprimir_Cartao_Copa7.Location = New System.Drawing.Point(16, 264)
        Me.chkMonitor_Imprimir_Cartao_Copa7.Name = "chkMonitor_Imprimir_Cartao_Copa7"
        Me.chkMonitor_Imprimir_Cartao_Copa7.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao_Copa7.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao_Copa7.Properties.Caption = "COPA 7"
        Me.chkMonitor_Imprimir_Cartao_Copa7.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Cartao_Copa7.TabIndex = 10
        Me.chkMonitor_Imprimir_Cartao_Copa7.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Cartao_Copa3
        '
        Me.chkMonitor_Imprimir_Cartao_Copa3.Location = New System.Drawing.Point(16, 168)
        Me.chkMonitor_Imprimir_Cartao_Copa3.Name = "chkMonitor_Imprimir_Cartao_Copa3"
        Me.chkMonitor_Imprimir_Cartao_Copa3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao_Copa3.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao_Copa3.Properties.Caption = "COPA 3"
        Me.chkMonitor_Imprimir_Cartao_Copa3.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Cartao_Copa3.TabIndex = 6
        Me.chkMonitor_Imprimir_Cartao_Copa3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Cartao_Copa2
        '
        Me.chkMonitor_Imprimir_Cartao_Copa2.Location = New System.Drawing.Point(16, 144)
        Me.chkMonitor_Imprimir_Cartao_Copa2.Name = "chkMonitor_Imprimir_Cartao_Copa2"
        Me.chkMonitor_Imprimir_Cartao_Copa2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao_Copa2.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao_Copa2.Properties.Caption = "COPA 2"
        Me.chkMonitor_Imprimir_Cartao_Copa2.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Cartao_Copa2.TabIndex = 5
        Me.chkMonitor_Imprimir_Cartao_Copa2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Cartao_Nenhum
        '
        Me.chkMonitor_Imprimir_Cartao_Nenhum.Location = New System.Drawing.Point(16, 96)
        Me.chkMonitor_Imprimir_Cartao_Nenhum.Name = "chkMonitor_Imprimir_Cartao_Nenhum"
        Me.chkMonitor_Imprimir_Cartao_Nenhum.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao_Nenhum.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao_Nenhum.Properties.Caption = "NENHUM"
        Me.chkMonitor_Imprimir_Cartao_Nenhum.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Cartao_Nenhum.TabIndex = 3
        Me.chkMonitor_Imprimir_Cartao_Nenhum.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Cartao_Cozinha
        '
        Me.chkMonitor_Imprimir_Cartao_Cozinha.Location = New System.Drawing.Point(16, 72)
        Me.chkMonitor_Imprimir_Cartao_Cozinha.Name = "chkMonitor_Imprimir_Cartao_Cozinha"
        Me.chkMonitor_Imprimir_Cartao_Cozinha.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao_Cozinha.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao_Cozinha.Properties.Caption = "COZINHA"
        Me.chkMonitor_Imprimir_Cartao_Cozinha.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Cartao_Cozinha.TabIndex = 2
        Me.chkMonitor_Imprimir_Cartao_Cozinha.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Cartao_Bar
        '
        Me.chkMonitor_Imprimir_Cartao_Bar.Location = New System.Drawing.Point(16, 48)
        Me.chkMonitor_Imprimir_Cartao_Bar.Name = "chkMonitor_Imprimir_Cartao_Bar"
        Me.chkMonitor_Imprimir_Cartao_Bar.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao_Bar.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao_Bar.Properties.Caption = "BAR"
        Me.chkMonitor_Imprimir_Cartao_Bar.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Cartao_Bar.TabIndex = 1
        Me.chkMonitor_Imprimir_Cartao_Bar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Cartao_Copa
        '
        Me.chkMonitor_Imprimir_Cartao_Copa.Location = New System.Drawing.Point(16, 120)
        Me.chkMonitor_Imprimir_Cartao_Copa.Name = "chkMonitor_Imprimir_Cartao_Copa"
        Me.chkMonitor_Imprimir_Cartao_Copa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao_Copa.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao_Copa.Properties.Caption = "COPA"
        Me.chkMonitor_Imprimir_Cartao_Copa.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Cartao_Copa.TabIndex = 4
        Me.chkMonitor_Imprimir_Cartao_Copa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Cartao
        '
        Me.chkMonitor_Imprimir_Cartao.Location = New System.Drawing.Point(16, 24)
        Me.chkMonitor_Imprimir_Cartao.Name = "chkMonitor_Imprimir_Cartao"
        Me.chkMonitor_Imprimir_Cartao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Cartao.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Cartao.Properties.Caption = "Habilitada"
        Me.chkMonitor_Imprimir_Cartao.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Cartao.TabIndex = 0
        Me.chkMonitor_Imprimir_Cartao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'pnlMonitorMesa
        '
        Me.pnlMonitorMesa.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa_Copa10)
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa_Copa9)
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa_Copa8)
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa_Copa6)
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa_Copa5)
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa_Copa4)
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa_Copa7)
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa_Copa3)
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa_Copa2)
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa_Nenhum)
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa_Cozinha)
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa_Bar)
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa_Copa)
        Me.pnlMonitorMesa.Controls.Add(Me.chkMonitor_Imprimir_Mesa)
        Me.pnlMonitorMesa.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.pnlMonitorMesa.ForeColor = System.Drawing.Color.RoyalBlue
        Me.pnlMonitorMesa.Location = New System.Drawing.Point(20, 16)
        Me.pnlMonitorMesa.Name = "pnlMonitorMesa"
        Me.pnlMonitorMesa.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.pnlMonitorMesa.Size = New System.Drawing.Size(128, 368)
        Me.pnlMonitorMesa.TabIndex = 0
        Me.pnlMonitorMesa.TabStop = False
        Me.pnlMonitorMesa.Text = "Mesa"
        '
        'chkMonitor_Imprimir_Mesa_Copa10
        '
        Me.chkMonitor_Imprimir_Mesa_Copa10.Location = New System.Drawing.Point(16, 336)
        Me.chkMonitor_Imprimir_Mesa_Copa10.Name = "chkMonitor_Imprimir_Mesa_Copa10"
        Me.chkMonitor_Imprimir_Mesa_Copa10.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa_Copa10.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa_Copa10.Properties.Caption = "COPA 10"
        Me.chkMonitor_Imprimir_Mesa_Copa10.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Mesa_Copa10.TabIndex = 13
        Me.chkMonitor_Imprimir_Mesa_Copa10.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Mesa_Copa9
        '
        Me.chkMonitor_Imprimir_Mesa_Copa9.Location = New System.Drawing.Point(16, 312)
        Me.chkMonitor_Imprimir_Mesa_Copa9.Name = "chkMonitor_Imprimir_Mesa_Copa9"
        Me.chkMonitor_Imprimir_Mesa_Copa9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa_Copa9.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa_Copa9.Properties.Caption = "COPA 9"
        Me.chkMonitor_Imprimir_Mesa_Copa9.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Mesa_Copa9.TabIndex = 12
        Me.chkMonitor_Imprimir_Mesa_Copa9.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Mesa_Copa8
        '
        Me.chkMonitor_Imprimir_Mesa_Copa8.Location = New System.Drawing.Point(16, 288)
        Me.chkMonitor_Imprimir_Mesa_Copa8.Name = "chkMonitor_Imprimir_Mesa_Copa8"
        Me.chkMonitor_Imprimir_Mesa_Copa8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa_Copa8.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa_Copa8.Properties.Caption = "COPA 8"
        Me.chkMonitor_Imprimir_Mesa_Copa8.Size = New System.Drawing.Size(112, 19)
        Me.chkMonitor_Imprimir_Mesa_Copa8.TabIndex = 11
        Me.chkMonitor_Imprimir_Mesa_Copa8.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Mesa_Copa6
        '
        Me.chkMonitor_Imprimir_Mesa_Copa6.Location = New System.Drawing.Point(16, 240)
        Me.chkMonitor_Imprimir_Mesa_Copa6.Name = "chkMonitor_Imprimir_Mesa_Copa6"
        Me.chkMonitor_Imprimir_Mesa_Copa6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa_Copa6.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa_Copa6.Properties.Caption = "COPA 6"
        Me.chkMonitor_Imprimir_Mesa_Copa6.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Mesa_Copa6.TabIndex = 9
        Me.chkMonitor_Imprimir_Mesa_Copa6.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Mesa_Copa5
        '
        Me.chkMonitor_Imprimir_Mesa_Copa5.Location = New System.Drawing.Point(16, 216)
        Me.chkMonitor_Imprimir_Mesa_Copa5.Name = "chkMonitor_Imprimir_Mesa_Copa5"
        Me.chkMonitor_Imprimir_Mesa_Copa5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa_Copa5.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa_Copa5.Properties.Caption = "COPA 5"
        Me.chkMonitor_Imprimir_Mesa_Copa5.Size = New System.Drawing.Size(112, 19)
        Me.chkMonitor_Imprimir_Mesa_Copa5.TabIndex = 8
        Me.chkMonitor_Imprimir_Mesa_Copa5.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Mesa_Copa4
        '
        Me.chkMonitor_Imprimir_Mesa_Copa4.Location = New System.Drawing.Point(16, 192)
        Me.chkMonitor_Imprimir_Mesa_Copa4.Name = "chkMonitor_Imprimir_Mesa_Copa4"
        Me.chkMonitor_Imprimir_Mesa_Copa4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa_Copa4.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa_Copa4.Properties.Caption = "COPA 4"
        Me.chkMonitor_Imprimir_Mesa_Copa4.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Mesa_Copa4.TabIndex = 7
        Me.chkMonitor_Imprimir_Mesa_Copa4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Mesa_Copa7
        '
        Me.chkMonitor_Imprimir_Mesa_Copa7.Location = New System.Drawing.Point(16, 264)
        Me.chkMonitor_Imprimir_Mesa_Copa7.Name = "chkMonitor_Imprimir_Mesa_Copa7"
        Me.chkMonitor_Imprimir_Mesa_Copa7.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa_Copa7.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa_Copa7.Properties.Caption = "COPA 7"
        Me.chkMonitor_Imprimir_Mesa_Copa7.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Mesa_Copa7.TabIndex = 10
        Me.chkMonitor_Imprimir_Mesa_Copa7.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Mesa_Copa3
        '
        Me.chkMonitor_Imprimir_Mesa_Copa3.Location = New System.Drawing.Point(16, 168)
        Me.chkMonitor_Imprimir_Mesa_Copa3.Name = "chkMonitor_Imprimir_Mesa_Copa3"
        Me.chkMonitor_Imprimir_Mesa_Copa3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa_Copa3.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa_Copa3.Properties.Caption = "COPA 3"
        Me.chkMonitor_Imprimir_Mesa_Copa3.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Mesa_Copa3.TabIndex = 6
        Me.chkMonitor_Imprimir_Mesa_Copa3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Mesa_Copa2
        '
        Me.chkMonitor_Imprimir_Mesa_Copa2.Location = New System.Drawing.Point(16, 144)
        Me.chkMonitor_Imprimir_Mesa_Copa2.Name = "chkMonitor_Imprimir_Mesa_Copa2"
        Me.chkMonitor_Imprimir_Mesa_Copa2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa_Copa2.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa_Copa2.Properties.Caption = "COPA 2"
        Me.chkMonitor_Imprimir_Mesa_Copa2.Size = New System.Drawing.Size(112, 19)
        Me.chkMonitor_Imprimir_Mesa_Copa2.TabIndex = 5
        Me.chkMonitor_Imprimir_Mesa_Copa2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Mesa_Nenhum
        '
        Me.chkMonitor_Imprimir_Mesa_Nenhum.Location = New System.Drawing.Point(16, 96)
        Me.chkMonitor_Imprimir_Mesa_Nenhum.Name = "chkMonitor_Imprimir_Mesa_Nenhum"
        Me.chkMonitor_Imprimir_Mesa_Nenhum.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa_Nenhum.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa_Nenhum.Properties.Caption = "NENHUM"
    End Sub

End Class
