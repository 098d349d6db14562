Partial Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Panel4.Controls.Add(txtHoraPedido)
        Panel4.Controls.Add(lbHoraPedido)
        Panel4.Controls.Add(txtFormaPgto)
        Panel4.Controls.Add(lblFormaPgto)
        Panel4.Controls.Add(txtStatus)
        Panel4.Controls.Add(lblStatus)
        Panel4.Controls.Add(txtPedido)
        Panel4.Controls.Add(lblPedido)
        Panel4.Controls.Add(lblExibicao)
        Panel4.Controls.Add(lblOperacoes)

        Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Panel4.Location = New System.Drawing.Point(5, 5)
        Panel4.Name = "Panel4"
        Panel4.Padding = New System.Windows.Forms.Padding(3)
        Panel4.Size = New System.Drawing.Size(291, 409)
        Panel4.TabIndex = 500
        '
        'txtSubtotal
        '
        txtSubtotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtSubtotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        txtSubtotal.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        txtSubtotal.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        txtSubtotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        txtSubtotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        txtSubtotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtSubtotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        txtSubtotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        txtSubtotal.Location = New System.Drawing.Point(127, 243)
        txtSubtotal.Name = "txtSubtotal"
        txtSubtotal.Size = New System.Drawing.Size(157, 35)
        txtSubtotal.TabIndex = 499
        txtSubtotal.Text = "0,00"

        'txtTaxaEntrega
        '
        txtTaxaEntrega.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtTaxaEntrega.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        txtTaxaEntrega.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        txtTaxaEntrega.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        txtTaxaEntrega.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        txtTaxaEntrega.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        txtTaxaEntrega.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTaxaEntrega.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        txtTaxaEntrega.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        txtTaxaEntrega.Location = New System.Drawing.Point(137, 281)
        txtTaxaEntrega.Name = "txtTaxaEntrega"
        txtTaxaEntrega.Size = New System.Drawing.Size(147, 35)
        txtTaxaEntrega.TabIndex = 503
        txtTaxaEntrega.Text = "0,00"

        'txtTotal
        '
        txtTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtTotal.Appearance.BackColor = System.Drawing.Color.Maroon
        txtTotal.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        txtTotal.Appearance.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold)
        txtTotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        txtTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        txtTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        txtTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        txtTotal.Location = New System.Drawing.Point(137, 356)
        txtTotal.Name = "txtTotal"
        txtTotal.Size = New System.Drawing.Size(147, 48)
        txtTotal.TabIndex = 505
        txtTotal.Text = "0,00"

        'txtDesconto
        '
        txtDesconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        txtDesconto.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        txtDesconto.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        txtDesconto.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        txtDesconto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        txtDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtDesconto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        txtDesconto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        txtDesconto.Location = New System.Drawing.Point(137, 318)
        txtDesconto.Name = "txtDesconto"
        txtDesconto.Size = New System.Drawing.Size(147, 35)
        txtDesconto.TabIndex = 501
        txtDesconto.Text = "0,00"

        'lblSubtotal
        '
        lblSubtotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblSubtotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        lblSubtotal.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        lblSubtotal.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        lblSubtotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        lblSubtotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        lblSubtotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        lblSubtotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblSubtotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblSubtotal.Location = New System.Drawing.Point(6, 243)
        lblSubtotal.Name = "lblSubtotal"
        lblSubtotal.Size = New System.Drawing.Size(128, 35)
        lblSubtotal.TabIndex = 500
        lblSubtotal.Text = "Subtotal"

        'lblDesconto
        '
        lblDesconto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        lblDesconto.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        lblDesconto.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        lblDesconto.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        lblDesconto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        lblDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        lblDesconto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblDesconto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblDesconto.Location = New System.Drawing.Point(6, 318)
        lblDesconto.Name = "lblDesconto"
        lblDesconto.Size = New System.Drawing.Size(134, 35)
        lblDesconto.TabIndex = 502
        lblDesconto.Text = "Desconto"

        'lblTotal
        '
        lblTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblTotal.Appearance.BackColor = System.Drawing.Color.Maroon
        lblTotal.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        lblTotal.Appearance.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold)
        lblTotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        lblTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        lblTotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblTotal.Location = New System.Drawing.Point(6, 356)
        lblTotal.Name = "lblTotal"
        lblTotal.Size = New System.Drawing.Size(134, 48)
        lblTotal.TabIndex = 506
        lblTotal.Text = "Total"

        'lblTaxaEntrega
        '
        lblTaxaEntrega.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblTaxaEntrega.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        lblTaxaEntrega.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        lblTaxaEntrega.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        lblTaxaEntrega.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        lblTaxaEntrega.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        lblTaxaEntrega.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        lblTaxaEntrega.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblTaxaEntrega.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblTaxaEntrega.Location = New System.Drawing.Point(6, 281)
        lblTaxaEntrega.Name = "lblTaxaEntrega"
        lblTaxaEntrega.Size = New System.Drawing.Size(134, 35)
        lblTaxaEntrega.TabIndex = 504
        lblTaxaEntrega.Text = "Entrega"

        'txtEntregador
        '
        txtEntregador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtEntregador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        txtEntregador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        txtEntregador.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        txtEntregador.Appearance.ForeColor = System.Drawing.Color.White
        txtEntregador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        txtEntregador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        txtEntregador.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        txtEntregador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        txtEntregador.Location = New System.Drawing.Point(102, 270)
        txtEntregador.Name = "txtEntregador"
        txtEntregador.Size = New System.Drawing.Size(182, 24)
        txtEntregador.TabIndex = 498

        'lblEntregador
        '
        lblEntregador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        lblEntregador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        lblEntregador.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        lblEntregador.Appearance.ForeColor = System.Drawing.Color.White
        lblEntregador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        lblEntregador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        lblEntregador.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblEntregador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblEntregador.Location = New System.Drawing.Point(6, 270)
        lblEntregador.Name = "lblEntregador"
        lblEntregador.Size = New System.Drawing.Size(72, 24)
        lblEntregador.TabIndex = 497
        lblEntregador.Text = "Entreg.:"

        'txtTempo
        '
        txtTempo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtTempo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        txtTempo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        txtTempo.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        txtTempo.Appearance.ForeColor = System.Drawing.Color.White
        txtTempo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        txtTempo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        txtTempo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        txtTempo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        txtTempo.Location = New System.Drawing.Point(102, 241)
        txtTempo.Name = "txtTempo"
        txtTempo.Size = New System.Drawing.Size(182, 24)
        txtTempo.TabIndex = 496

        'lblTempo
        '
        lblTempo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        lblTempo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        lblTempo.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        lblTempo.Appearance.ForeColor = System.Drawing.Color.White
        lblTempo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        lblTempo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        lblTempo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblTempo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblTempo.Location = New System.Drawing.Point(6, 241)
        lblTempo.Name = "lblTempo"
        lblTempo.Size = New System.Drawing.Size(72, 24)
        lblTempo.TabIndex = 495
        lblTempo.Text = "Tempo:"

        'txtHoraPedido
        '
        txtHoraPedido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtHoraPedido.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        txtHoraPedido.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        txtHoraPedido.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        txtHoraPedido.Appearance.ForeColor = System.Drawing.Color.White
        txtHoraPedido.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        txtHoraPedido.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        txtHoraPedido.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        txtHoraPedido.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        txtHoraPedido.Location = New System.Drawing.Point(102, 212)
        txtHoraPedido.Name = "txtHoraPedido"
        txtHoraPedido.Size = New System.Drawing.Size(182, 24)
        txtHoraPedido.TabIndex = 494

        'lbHoraPedido
        '
        lbHoraPedido.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        lbHoraPedido.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        lbHoraPedido.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        lbHoraPedido.Appearance.ForeColor = System.Drawing.Color.White
        lbHoraPedido.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        lbHoraPedido.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        lbHoraPedido.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lbHoraPedido.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lbHoraPedido.Location = New System.Drawing.Point(6, 212)
        lbHoraPedido.Name = "lbHoraPedido"
        lbHoraPedido.Size = New System.Drawing.Size(72, 24)
        lbHoraPedido.TabIndex = 493
        lbHoraPedido.Text = "Hora:"

        'txtFormaPgto
        '
        txtFormaPgto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtFormaPgto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        txtFormaPgto.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        txtFormaPgto.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        txtFormaPgto.Appearance.ForeColor = System.Drawing.Color.White
        txtFormaPgto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        txtFormaPgto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        txtFormaPgto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        txtFormaPgto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        txtFormaPgto.Location = New System.Drawing.Point(102, 183)
        txtFormaPgto.Name = "txtFormaPgto"
        txtFormaPgto.Size = New System.Drawing.Size(182, 24)
        txtFormaPgto.TabIndex = 492

        'lblFormaPgto
        '
        lblFormaPgto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        lblFormaPgto.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        lblFormaPgto.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        lblFormaPgto.Appearance.ForeColor = System.Drawing.Color.White
        lblFormaPgto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        lblFormaPgto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        lblFormaPgto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblFormaPgto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblFormaPgto.Location = New System.Drawing.Point(6, 183)
        lblFormaPgto.Name = "lblFormaPgto"
        lblFormaPgto.Size = New System.Drawing.Size(72, 24)
        lblFormaPgto.TabIndex = 491
        lblFormaPgto.Text = "Pgto.:"

        'txtStatus
        '
        txtStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtStatus.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        txtStatus.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        txtStatus.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        txtStatus.Appearance.ForeColor = System.Drawing.Color.White
        txtStatus.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        txtStatus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        txtStatus.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        txtStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        txtStatus.Location = New System.Drawing.Point(102, 154)
        txtStatus.Name = "txtStatus"
        txtStatus.Size = New System.Drawing.Size(182, 24)
        txtStatus.TabIndex = 490

        'lblStatus
        '
        lblStatus.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        lblStatus.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        lblStatus.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        lblStatus.Appearance.ForeColor = System.Drawing.Color.White
        lblStatus.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        lblStatus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        lblStatus.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblStatus.Location = New System.Drawing.Point(6, 154)
        lblStatus.Name = "lblStatus"
        lblStatus.Size = New System.Drawing.Size(72, 24)
        lblStatus.TabIndex = 489
        lblStatus.Text = "Status:"

        'txtPedido
        '
        txtPedido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtPedido.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        txtPedido.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        txtPedido.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        txtPedido.Appearance.ForeColor = System.Drawing.Color.White
        txtPedido.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        txtPedido.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        txtPedido.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        txtPedido.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        txtPedido.Location = New System.Drawing.Point(102, 125)
        txtPedido.Name = "txtPedido"
        txtPedido.Size = New System.Drawing.Size(182, 24)
        txtPedido.TabIndex = 488

        'lblPedido
        '
        lblPedido.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        lblPedido.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        lblPedido.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        lblPedido.Appearance.ForeColor = System.Drawing.Color.White
        lblPedido.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        lblPedido.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        lblPedido.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblPedido.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblPedido.Location = New System.Drawing.Point(6, 125)
        lblPedido.Name = "lblPedido"
        lblPedido.Size = New System.Drawing.Size(72, 24)
        lblPedido.TabIndex = 487
        lblPedido.Text = "Pedido:"

        'lblExibicao
        '
        lblExibicao.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        lblExibicao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        lblExibicao.Appearance.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        lblExibicao.Appearance.ForeColor = System.Drawing.Color.White
        lblExibicao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        lblExibicao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        lblExibicao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lblExibicao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblExibicao.Dock = System.Windows.Forms.DockStyle.Fill
        lblExibicao.Location = New System.Drawing.Point(3, 95)
        lblExibicao.Name = "lblExibicao"
        lblExibicao.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        lblExibicao.Size = New System.Drawing.Size(285, 311)
        lblExibicao.TabIndex = 507

        'lblOperacoes
        '
        lblOperacoes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        lblOperacoes.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        lblOperacoes.Appearance.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        lblOperacoes.Appearance.ForeColor = System.Drawing.Color.White
        lblOperacoes.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        lblOperacoes.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        lblOperacoes.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lblOperacoes.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblOperacoes.Dock = System.Windows.Forms.DockStyle.Top
        lblOperacoes.Location = New System.Drawing.Point(3, 3)
        lblOperacoes.Name = "lblOperacoes"
        lblOperacoes.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        lblOperacoes.Size = New System.Drawing.Size(285, 92)
        lblOperacoes.TabIndex = 508
        lblOperacoes.Text = "Código"

        'lblLogo2NFD
        '
        lblLogo2NFD.Appearance.BackColor = System.Drawing.Color.White
        lblLogo2NFD.Appearance.BackColor2 = System.Drawing.Color.White
        lblLogo2NFD.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        lblLogo2NFD.Appearance.ForeColor = System.Drawing.Color.Navy
        lblLogo2NFD.Appearance.Image = My.Resources.Resources.logotipo
        lblLogo2NFD.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        lblLogo2NFD.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lblLogo2NFD.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblLogo2NFD.Dock = System.Windows.Forms.DockStyle.Bottom
        lblLogo2NFD.Location = New System.Drawing.Point(5, 414)
        lblLogo2NFD.Name = "lblLogo2NFD"
        lblLogo2NFD.Size = New System.Drawing.Size(291, 60)
        lblLogo2NFD.TabIndex = 499
        lblLogo2NFD.Visible = False

        'txtServico
        '
        txtServico.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtServico.BackColor = System.Drawing.Color.Red
        txtServico.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtServico.ForeColor = System.Drawing.Color.White
        txtServico.Location = New System.Drawing.Point(158, 104)
        txtServico.Name = "txtServico"
        txtServico.Size = New System.Drawing.Size(136, 20)
        txtServico.TabIndex = 458
        txtServico.Text = "Serviço"
        txtServico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtServico.Visible = False

        'txtContadorInteiros
        '
        txtContadorInteiros.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtContadorInteiros.BackColor = System.Drawing.Color.Red
        txtContadorInteiros.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtContadorInteiros.ForeColor = System.Drawing.Color.White
        txtContadorInteiros.Location = New System.Drawing.Point(156, 80)
        txtContadorInteiros.Name = "txtContadorInteiros"
        txtContadorInteiros.Size = New System.Drawing.Size(136, 20)
        txtContadorInteiros.TabIndex = 459
        txtContadorInteiros.Text = "Contador Inteiros"
        txtContadorInteiros.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtContadorInteiros.Visible = False

        'dlfMenu
        '
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"

        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnMenuOperacoes, Me.btnMenuFim, Me.btnMenuGaveta, Me.btnMenuImprimir, Me.btnMenuCaixa, Me.btnMenuAssinadas, Me.btnMenuCadastros, Me.btnMenuConfiguracoes, Me.btnMenuConfiguracaoGeral, Me.btnMenuConfiguracaoLicenca, Me.btnMenuConfiguracaoBNF, Me.btnMenuConfiguracaoBNFNumero, Me.btnMenuConfiguracaoBNFDesbloqueio, Me.btnMenuConfiguracaoSobre, Me.btnMenuCadastro_Produtos, Me.btnMenuCadastro_Tickets, Me.btnMenuCadastro_Cartoes, Me.btnMenuCadastro_Funcionarios, Me.btnMenuCadastro_Clientes, Me.btnMenuCadastro_Observacoes, Me.btnMenuCadastro_Motivos_Cancelamento, Me.btnMenuCadastro_Grupo_Subgrupo, Me.btnMenuCadastro_Descontos, Me.btnMenuCadastro_Ruas_CEP, Me.btnMapaEntrega, Me.btnMenuCancela_Ultimo_Cupom, Me.btnMenuVisualizaRecebimentos, Me.btnMenuVisualiza_Ultimo_Recebimento, Me.btnMenuResumo_Movimento, Me.btnMenuFechamento_Caixa, Me.btnMenuVisualiza_Produtos_Vendidos, Me.btnMenuVisualiza_Produtos_Vendidos_Hora, Me.btnMenuVisualiza_Caixas, Me.btnMenuVisualiza_Cupons, Me.btnMenuSangria, Me.btnMenuTroco_Extra, Me.btnMenuCardapio, Me.btnMenuVisualizaResumo, Me.btnMenuRetiradaCaixa, Me.btnMenuFiscalReducaoZ, Me.btnMenuConferencia, Me.btnMenuNPedido, Me.btnMenuRecebimento, Me.btnMenuSelecionaPrograma, Me.btnMenuCancela_Operacao_F8, Me.btnMenuCancela_Ultimo_Item, Me.btnMenuCancela_Todo_Pedido, Me.btnMenuCancela_Item, Me.btnMenuRepique, Me.btnMenuTelaCartao, Me.btnMenuTelaMesa, Me.btnMenuTelaBalcao, Me.btnMenuLiquidaPontoCliente, Me.btnMenuFiscalRelatorio, Me.btnMenuFiscalRelatorioSintegra, Me.btnMenuFiscalRelatorioTipo60Mestre, Me.btnMenuFiscalRelatorioTipo60Analitico, Me.btnMenuFiscalRelatorioMapaResumo, Me.btnMenuTEFADMGP, Me.btnMenuProdutosEspeciais, Me.btnMenuNPedidoCentral, Me.btnMenuRepeteUltimoPedido, Me.btnMenuCadastro_Novo_Cliente, Me.btnMenuListarPedidosAnteriores, Me.btnMenuRepetePedidoSelecionado, Me.btnMenuProcura_Clientes, Me.btnMenuCancelaDesconto, Me.btnMenuRecebimentoEntregador, Me.btnMenuHistoricoCliente, Me.btnMenuLancarProdutoCortesia, Me.btnMenuColocaAtendimentoEspera, Me.btnMenuStatusCaptura, Me.btnMenuReimprimeCaixas, Me.btnMenuControle_Entregadores, Me.btnMenuVisualizaPedidos, Me.btnMenuCaixaRelatorioComissoesECF, Me.btnMenuBNF, Me.btnBNF_Receber, Me.btnBNF_TEF, Me.BarMenuDispedicio, Me.btnMenuInutilizarNotasNFCe, Me.btnMenuImprimirSaldoFidelidade, Me.btnMenuVisualizaEnvioPontoPendente, Me.btnMenuFidelidadeWeb, Me.BarSubItem1, Me.btnMenuTelaCartaoTouch, Me.btnMenuTelaMesaTouch, Me.btnMenuTelaBalcaoTouch})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 132
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit2})
        Me.bmrMenu.ShowCloseButton = True

        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMenuOperacoes, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCaixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAssinadas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastros), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"

        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 0
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConferencia), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNPedido), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNPedidoCentral), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGaveta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRepeteUltimoPedido), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRecebimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Novo_Cliente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuListarPedidosAnteriores), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRepetePedidoSelecionado), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRepique), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSelecionaPrograma), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProcura_Clientes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Operacao_F8), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Ultimo_Item), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Todo_Pedido), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Item), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelaDesconto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRecebimentoEntregador), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuHistoricoCliente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLancarProdutoCortesia), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuColocaAtendimentoEspera), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLiquidaPontoCliente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuStatusCaptura), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRelatorio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTEFADMGP), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutosEspeciais), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuBNF), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMenuDispedicio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimirSaldoFidelidade), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFidelidadeWeb), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph

        'btnMenuConferencia
        '
        Me.btnMenuConferencia.Caption = "Imprimir Conferência de Conta de Cliente"
        Me.btnMenuConferencia.Id = 64
        Me.btnMenuConferencia.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys))
        Me.btnMenuConferencia.Name = "btnMenuConferencia"

        'btnMenuNPedido
        '
        Me.btnMenuNPedido.Caption = "Nº Pedido"
        Me.btnMenuNPedido.Id = 65
        Me.btnMenuNPedido.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.btnMenuNPedido.Name = "btnMenuNPedido"

        'btnMenuNPedidoCentral
        '
        Me.btnMenuNPedidoCentral.Caption = "Nº Pedido Central"
        Me.btnMenuNPedidoCentral.Id = 105
        Me.btnMenuNPedidoCentral.Name = "btnMenuNPedidoCentral"

        'btnMenuGaveta
        '
        Me.btnMenuGaveta.Caption = "Gaveta"
        Me.btnMenuGaveta.Id = 19
        Me.btnMenuGaveta.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuGaveta.Name = "btnMenuGaveta"

        'btnMenuImprimir
        '
        Me.btnMenuImprimir.Caption = "Imprirmir"
        Me.btnMenuImprimir.Id = 20
        Me.btnMenuImprimir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuImprimir.Name = "btnMenuImprimir"

        'btnMenuRepeteUltimoPedido
        '
        Me.btnMenuRepeteUltimoPedido.Caption = "Repetir Pedido Anterior do Cliente"
        Me.btnMenuRepeteUltimoPedido.Id = 106
        Me.btnMenuRepeteUltimoPedido.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuRepeteUltimoPedido.Name = "btnMenuRepeteUltimoPedido"

        'btnMenuRecebimento
        '
        Me.btnMenuRecebimento.Caption = "Recebimento"
        Me.btnMenuRecebimento.Id = 68
        Me.btnMenuRecebimento.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuRecebimento.Name = "btnMenuRecebimento"

        'btnMenuCadastro_Novo_Cliente
        '
        Me.btnMenuCadastro_Novo_Cliente.Caption = "Cadastrar Novo Cliente"
        Me.btnMenuCadastro_Novo_Cliente.Id = 107
        Me.btnMenuCadastro_Novo_Cliente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuCadastro_Novo_Cliente.Name = "btnMenuCadastro_Novo_Cliente"
    End Sub

End Class
