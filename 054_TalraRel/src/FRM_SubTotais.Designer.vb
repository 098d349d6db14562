Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_SubTotais
    Inherits DevExpress.XtraEditors.XtraForm


    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBoxInput As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents sbtFinaliza As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColumnTipoNota As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColunaSubtotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaDesconto As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstTotal As System.Windows.Forms.ListView
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTipoNota As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTopo As DevExpress.XtraEditors.LabelControl


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBoxInput = New System.Windows.Forms.GroupBox
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblTipoNota = New DevExpress.XtraEditors.LabelControl
        Me.lstTotal = New System.Windows.Forms.ListView
        Me.ColumnTipoNota = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColunaSubtotal = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColunaDesconto = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColunaTotal = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.sbtFinaliza = New DevExpress.XtraEditors.SimpleButton
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl
        Me.lblTopo = New DevExpress.XtraEditors.LabelControl
        Me.GroupBoxInput.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxInput
        '
        Me.GroupBoxInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxInput.Controls.Add(Me.LabelControl3)
        Me.GroupBoxInput.Controls.Add(Me.LabelControl2)
        Me.GroupBoxInput.Controls.Add(Me.LabelControl1)
        Me.GroupBoxInput.Controls.Add(Me.lblTipoNota)
        Me.GroupBoxInput.Controls.Add(Me.lstTotal)
        Me.GroupBoxInput.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBoxInput.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxInput.Name = "GroupBoxInput"
        Me.GroupBoxInput.Size = New System.Drawing.Size(657, 172)
        Me.GroupBoxInput.TabIndex = 0
        Me.GroupBoxInput.TabStop = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.LabelControl3.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.LabelControl3.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(473, 17)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(175, 28)
        Me.LabelControl3.TabIndex = 506
        Me.LabelControl3.Text = " Total"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.LabelControl2.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.LabelControl2.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(329, 17)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(175, 28)
        Me.LabelControl2.TabIndex = 505
        Me.LabelControl2.Text = "Desconto"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.LabelControl1.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.LabelControl1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(161, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(175, 28)
        Me.LabelControl1.TabIndex = 504
        Me.LabelControl1.Text = "Subtotal"
        '
        'lblTipoNota
        '
        Me.lblTipoNota.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblTipoNota.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.lblTipoNota.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.lblTipoNota.Appearance.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoNota.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTipoNota.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblTipoNota.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblTipoNota.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTipoNota.Location = New System.Drawing.Point(8, 17)
        Me.lblTipoNota.Name = "lblTipoNota"
        Me.lblTipoNota.Size = New System.Drawing.Size(218, 28)
        Me.lblTipoNota.TabIndex = 503
        Me.lblTipoNota.Text = " Tipo Nota"
        '
        'lstTotal
        '
        Me.lstTotal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstTotal.AutoArrange = False
        Me.lstTotal.BackColor = System.Drawing.Color.LightCyan
        Me.lstTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstTotal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnTipoNota, Me.ColunaSubtotal, Me.ColunaDesconto, Me.ColunaTotal})
        Me.lstTotal.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstTotal.FullRowSelect = True
        Me.lstTotal.GridLines = True
        Me.lstTotal.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstTotal.HideSelection = False
        Me.lstTotal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstTotal.Location = New System.Drawing.Point(8, 47)
        Me.lstTotal.MultiSelect = False
        Me.lstTotal.Name = "lstTotal"
        Me.lstTotal.Size = New System.Drawing.Size(640, 109)
        Me.lstTotal.TabIndex = 469
        Me.lstTotal.UseCompatibleStateImageBehavior = False
        Me.lstTotal.View = System.Windows.Forms.View.Details
        '
        'ColumnTipoNota
        '
        Me.ColumnTipoNota.Text = "TipoNota"
        Me.ColumnTipoNota.Width = 160
        '
        'ColunaSubtotal
        '
        Me.ColunaSubtotal.Text = "Subtotal"
        Me.ColunaSubtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaSubtotal.Width = 160
        '
        'ColunaDesconto
        '
        Me.ColunaDesconto.Text = "Desconto"
        Me.ColunaDesconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaDesconto.Width = 157
        '
        'ColunaTotal
        '
        Me.ColunaTotal.Text = "Total"
        Me.ColunaTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaTotal.Width = 160
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.sbtFinaliza)
        Me.Panel1.Controls.Add(Me.GroupBoxInput)
        Me.Panel1.Location = New System.Drawing.Point(8, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(672, 240)
        Me.Panel1.TabIndex = 0
        '
        'sbtFinaliza
        '
        Me.sbtFinaliza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbtFinaliza.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.sbtFinaliza.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.sbtFinaliza.Appearance.Options.UseFont = True
        Me.sbtFinaliza.Appearance.Options.UseForeColor = True
        Me.sbtFinaliza.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.sbtFinaliza.Location = New System.Drawing.Point(303, 192)
        Me.sbtFinaliza.Name = "sbtFinaliza"
        Me.sbtFinaliza.Size = New System.Drawing.Size(64, 32)
        Me.sbtFinaliza.TabIndex = 481
        Me.sbtFinaliza.Text = "OK"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Location = New System.Drawing.Point(-2, 286)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(697, 22)
        Me.lblRodaPe.TabIndex = 483
        '
        'lblTopo
        '
        Me.lblTopo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblTopo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTopo.Appearance.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTopo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTopo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblTopo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTopo.Location = New System.Drawing.Point(-2, -3)
        Me.lblTopo.Name = "lblTopo"
        Me.lblTopo.Size = New System.Drawing.Size(697, 37)
        Me.lblTopo.TabIndex = 484
        Me.lblTopo.Text = "  Totais"
        '
        'Appearance
        '
        Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(690, 304)
        ControlBox = False
        Me.Controls.Add(Me.lblTopo)
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_SubTotais"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "."
        Me.GroupBoxInput.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
