Partial Class FRM_Visualiza_Notas
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBoxInput = New System.Windows.Forms.GroupBox()
        Me.lstNotas = New System.Windows.Forms.ListView()
        Me.clmTipoNota = New System.Windows.Forms.ColumnHeader()
        Me.clmNumeroNota = New System.Windows.Forms.ColumnHeader()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl()
        Me.lblTopo = New DevExpress.XtraEditors.LabelControl()
        Me.lblTipoNota = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroNota = New DevExpress.XtraEditors.LabelControl()
        Me.GroupBoxInput.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxInput
        '
        Me.GroupBoxInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxInput.Controls.Add(Me.lblNumeroNota)
        Me.GroupBoxInput.Controls.Add(Me.lblTipoNota)
        Me.GroupBoxInput.Controls.Add(Me.lstNotas)
        Me.GroupBoxInput.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBoxInput.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxInput.Name = "GroupBoxInput"
        Me.GroupBoxInput.Size = New System.Drawing.Size(304, 144)
        Me.GroupBoxInput.TabIndex = 0
        Me.GroupBoxInput.TabStop = False
        '
        'lstNotas
        '
        Me.lstNotas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstNotas.AutoArrange = False
        Me.lstNotas.BackColor = System.Drawing.Color.LightCyan
        Me.lstNotas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstNotas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmTipoNota, Me.clmNumeroNota})
        Me.lstNotas.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstNotas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstNotas.FullRowSelect = True
        Me.lstNotas.GridLines = True
        Me.lstNotas.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstNotas.HideSelection = False
        Me.lstNotas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstNotas.Location = New System.Drawing.Point(8, 24)
        Me.lstNotas.MultiSelect = False
        Me.lstNotas.Name = "lstNotas"
        Me.lstNotas.Size = New System.Drawing.Size(288, 104)
        Me.lstNotas.TabIndex = 469
        Me.lstNotas.UseCompatibleStateImageBehavior = False
        Me.lstNotas.View = System.Windows.Forms.View.Details
        '
        'clmTipoNota
        '
        Me.clmTipoNota.Text = "Tipo Nota"
        Me.clmTipoNota.Width = 163
        '
        'clmNumeroNota
        '
        Me.clmNumeroNota.Text = "Número Nota"
        Me.clmNumeroNota.Width = 124
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Controls.Add(Me.GroupBoxInput)
        Me.Panel1.Location = New System.Drawing.Point(8, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(320, 203)
        Me.Panel1.TabIndex = 0
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.btnOk.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnOk.Appearance.Options.UseFont = True
        Me.btnOk.Appearance.Options.UseForeColor = True
        Me.btnOk.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnOk.Location = New System.Drawing.Point(128, 160)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(64, 24)
        Me.btnOk.TabIndex = 481
        Me.btnOk.Text = "OK"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Location = New System.Drawing.Point(-7, 249)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(369, 22)
        Me.lblRodaPe.TabIndex = 482
        '
        'lblTopo
        '
        Me.lblTopo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblTopo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTopo.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTopo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTopo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblTopo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTopo.Location = New System.Drawing.Point(-1, -1)
        Me.lblTopo.Name = "lblTopo"
        Me.lblTopo.Size = New System.Drawing.Size(341, 37)
        Me.lblTopo.TabIndex = 483
        Me.lblTopo.Text = "  Mensagem"
        '
        'lblTipoNota
        '
        Me.lblTipoNota.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblTipoNota.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.lblTipoNota.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.lblTipoNota.Appearance.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoNota.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTipoNota.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblTipoNota.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTipoNota.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTipoNota.Location = New System.Drawing.Point(7, 21)
        Me.lblTipoNota.Name = "lblTipoNota"
        Me.lblTipoNota.Size = New System.Drawing.Size(165, 25)
        Me.lblTipoNota.TabIndex = 502
        Me.lblTipoNota.Text = "Tipo Nota"
        '
        'lblNumeroNota
        '
        Me.lblNumeroNota.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblNumeroNota.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.lblNumeroNota.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.lblNumeroNota.Appearance.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroNota.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNumeroNota.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblNumeroNota.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNumeroNota.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNumeroNota.Location = New System.Drawing.Point(130, 21)
        Me.lblNumeroNota.Name = "lblNumeroNota"
        Me.lblNumeroNota.Size = New System.Drawing.Size(165, 25)
        Me.lblNumeroNota.TabIndex = 503
        Me.lblNumeroNota.Text = "       Número Nota"
        '
        'FRM_Visualiza_Notas
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(338, 267)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTopo)
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Visualiza_Notas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".: Visualizar Notas :."
        Me.GroupBoxInput.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxInput As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents clmTipoNota As System.Windows.Forms.ColumnHeader
    Protected WithEvents clmNumeroNota As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstNotas As System.Windows.Forms.ListView
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumeroNota As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTipoNota As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTopo As DevExpress.XtraEditors.LabelControl
End Class
