Partial Class FRM_Adm
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblCabecalho As System.Windows.Forms.Label
    Friend WithEvents BotaoMinizar As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BotaoFechar As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Adm))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.BotaoFechar = New System.Windows.Forms.Button()
        Me.lblCabecalho = New System.Windows.Forms.Label()
        Me.BotaoMinizar = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.ListView1.Font = New System.Drawing.Font("Arial Narrow", 9.0!)
        Me.ListView1.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView1.Location = New System.Drawing.Point(8, 62)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(329, 104)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 246
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Impressões Pendentes"
        Me.ColumnHeader4.Width = 280
        '
        'BotaoFechar
        '
        Me.BotaoFechar.Location = New System.Drawing.Point(264, 8)
        Me.BotaoFechar.Name = "BotaoFechar"
        Me.BotaoFechar.Size = New System.Drawing.Size(75, 23)
        Me.BotaoFechar.TabIndex = 255
        Me.BotaoFechar.Text = "&Fechar"
        Me.BotaoFechar.UseVisualStyleBackColor = True
        '
        'lblCabecalho
        '
        Me.lblCabecalho.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblCabecalho.Font = New System.Drawing.Font("Arial Narrow", 9.0!)
        Me.lblCabecalho.ForeColor = System.Drawing.Color.LightBlue
        Me.lblCabecalho.Location = New System.Drawing.Point(8, 45)
        Me.lblCabecalho.Name = "lblCabecalho"
        Me.lblCabecalho.Size = New System.Drawing.Size(329, 18)
        Me.lblCabecalho.TabIndex = 258
        Me.lblCabecalho.Text = "Solicitações Pendentes"
        '
        'BotaoMinizar
        '
        Me.BotaoMinizar.Location = New System.Drawing.Point(8, 8)
        Me.BotaoMinizar.Name = "BotaoMinizar"
        Me.BotaoMinizar.Size = New System.Drawing.Size(75, 23)
        Me.BotaoMinizar.TabIndex = 259
        Me.BotaoMinizar.Text = "&Minimizar"
        Me.BotaoMinizar.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(48, 178)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(248, 40)
        Me.PictureBox3.TabIndex = 260
        Me.PictureBox3.TabStop = False
        '
        'FRM_Adm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(344, 230)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.BotaoMinizar)
        Me.Controls.Add(Me.lblCabecalho)
        Me.Controls.Add(Me.BotaoFechar)
        Me.Controls.Add(Me.ListView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FRM_Adm"
        Me.ShowInTaskbar = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
