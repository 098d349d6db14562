<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Teclas_Atalho
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnW As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents progressBarControl3 As DevExpress.XtraEditors.ProgressBarControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnW = New DevExpress.XtraEditors.SimpleButton
        Me.progressBarControl3 = New DevExpress.XtraEditors.ProgressBarControl
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton
        Me.btn4 = New DevExpress.XtraEditors.SimpleButton
        Me.btn5 = New DevExpress.XtraEditors.SimpleButton
        Me.btn6 = New DevExpress.XtraEditors.SimpleButton
        Me.btn7 = New DevExpress.XtraEditors.SimpleButton
        Me.btn8 = New DevExpress.XtraEditors.SimpleButton
        Me.btn9 = New DevExpress.XtraEditors.SimpleButton
        Me.btn10 = New DevExpress.XtraEditors.SimpleButton
        Me.btn11 = New DevExpress.XtraEditors.SimpleButton
        Me.btn12 = New DevExpress.XtraEditors.SimpleButton
        Me.btn13 = New DevExpress.XtraEditors.SimpleButton
        Me.btn14 = New DevExpress.XtraEditors.SimpleButton
        Me.btn15 = New DevExpress.XtraEditors.SimpleButton
        CType(Me.progressBarControl3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnW
        '
        Me.btnW.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnW.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnW.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnW.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnW.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnW.Appearance.Options.UseBackColor = True
        Me.btnW.Appearance.Options.UseBorderColor = True
        Me.btnW.Appearance.Options.UseFont = True
        Me.btnW.Appearance.Options.UseForeColor = True
        Me.btnW.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnW.Location = New System.Drawing.Point(107, 10)
        Me.btnW.Name = "btnW"
        Me.btnW.Size = New System.Drawing.Size(104, 96)
        Me.btnW.TabIndex = 186
        Me.btnW.Text = "W"
        '
        'progressBarControl3
        '
        Me.progressBarControl3.EditValue = 100
        Me.progressBarControl3.Location = New System.Drawing.Point(112, 456)
        Me.progressBarControl3.Name = "progressBarControl3"
        Me.progressBarControl3.Properties.AccessibleName = "custom"
        Me.progressBarControl3.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.progressBarControl3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.progressBarControl3.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.progressBarControl3.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.progressBarControl3.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.progressBarControl3.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.progressBarControl3.Size = New System.Drawing.Size(363, 40)
        Me.progressBarControl3.TabIndex = 206
        '
        'btn1
        '
        Me.btn1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn1.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn1.Appearance.Options.UseBackColor = True
        Me.btn1.Appearance.Options.UseBorderColor = True
        Me.btn1.Appearance.Options.UseFont = True
        Me.btn1.Appearance.Options.UseForeColor = True
        Me.btn1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn1.Location = New System.Drawing.Point(229, 10)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(104, 96)
        Me.btn1.TabIndex = 207
        Me.btn1.Text = "W"
        '
        'btn2
        '
        Me.btn2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn2.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn2.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn2.Appearance.Options.UseBackColor = True
        Me.btn2.Appearance.Options.UseBorderColor = True
        Me.btn2.Appearance.Options.UseFont = True
        Me.btn2.Appearance.Options.UseForeColor = True
        Me.btn2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn2.Location = New System.Drawing.Point(351, 10)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(104, 96)
        Me.btn2.TabIndex = 208
        Me.btn2.Text = "W"
        '
        'btn3
        '
        Me.btn3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn3.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn3.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn3.Appearance.Options.UseBackColor = True
        Me.btn3.Appearance.Options.UseBorderColor = True
        Me.btn3.Appearance.Options.UseFont = True
        Me.btn3.Appearance.Options.UseForeColor = True
        Me.btn3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn3.Location = New System.Drawing.Point(473, 10)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(104, 96)
        Me.btn3.TabIndex = 209
        Me.btn3.Text = "W"
        '
        'btn4
        '
        Me.btn4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn4.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn4.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn4.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn4.Appearance.Options.UseBackColor = True
        Me.btn4.Appearance.Options.UseBorderColor = True
        Me.btn4.Appearance.Options.UseFont = True
        Me.btn4.Appearance.Options.UseForeColor = True
        Me.btn4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn4.Location = New System.Drawing.Point(107, 123)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(104, 96)
        Me.btn4.TabIndex = 210
        Me.btn4.Text = "W"
        '
        'btn5
        '
        Me.btn5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn5.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn5.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn5.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn5.Appearance.Options.UseBackColor = True
        Me.btn5.Appearance.Options.UseBorderColor = True
        Me.btn5.Appearance.Options.UseFont = True
        Me.btn5.Appearance.Options.UseForeColor = True
        Me.btn5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn5.Location = New System.Drawing.Point(229, 123)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(104, 96)
        Me.btn5.TabIndex = 211
        Me.btn5.Text = "W"
        '
        'btn6
        '
        Me.btn6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn6.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn6.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn6.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn6.Appearance.Options.UseBackColor = True
        Me.btn6.Appearance.Options.UseBorderColor = True
        Me.btn6.Appearance.Options.UseFont = True
        Me.btn6.Appearance.Options.UseForeColor = True
        Me.btn6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn6.Location = New System.Drawing.Point(351, 123)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(104, 96)
        Me.btn6.TabIndex = 212
        Me.btn6.Text = "W"
        '
        'btn7
        '
        Me.btn7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn7.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn7.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn7.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn7.Appearance.Options.UseBackColor = True
        Me.btn7.Appearance.Options.UseBorderColor = True
        Me.btn7.Appearance.Options.UseFont = True
        Me.btn7.Appearance.Options.UseForeColor = True
        Me.btn7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn7.Location = New System.Drawing.Point(473, 123)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(104, 96)
        Me.btn7.TabIndex = 213
        Me.btn7.Text = "W"
        '
        'btn8
        '
        Me.btn8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn8.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn8.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn8.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn8.Appearance.Options.UseBackColor = True
        Me.btn8.Appearance.Options.UseBorderColor = True
        Me.btn8.Appearance.Options.UseFont = True
        Me.btn8.Appearance.Options.UseForeColor = True
        Me.btn8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn8.Location = New System.Drawing.Point(107, 237)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(104, 96)
        Me.btn8.TabIndex = 214
        Me.btn8.Text = "W"
        '
        'btn9
        '
        Me.btn9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn9.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn9.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn9.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn9.Appearance.Options.UseBackColor = True
        Me.btn9.Appearance.Options.UseBorderColor = True
        Me.btn9.Appearance.Options.UseFont = True
        Me.btn9.Appearance.Options.UseForeColor = True
        Me.btn9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn9.Location = New System.Drawing.Point(229, 237)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(104, 96)
        Me.btn9.TabIndex = 215
        Me.btn9.Text = "W"
        '
        'btn10
        '
        Me.btn10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn10.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn10.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn10.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn10.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn10.Appearance.Options.UseBackColor = True
        Me.btn10.Appearance.Options.UseBorderColor = True
        Me.btn10.Appearance.Options.UseFont = True
        Me.btn10.Appearance.Options.UseForeColor = True
        Me.btn10.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn10.Location = New System.Drawing.Point(351, 237)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(104, 96)
        Me.btn10.TabIndex = 216
        Me.btn10.Text = "W"
        '
        'btn11
        '
        Me.btn11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn11.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn11.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn11.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn11.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn11.Appearance.Options.UseBackColor = True
        Me.btn11.Appearance.Options.UseBorderColor = True
        Me.btn11.Appearance.Options.UseFont = True
        Me.btn11.Appearance.Options.UseForeColor = True
        Me.btn11.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn11.Location = New System.Drawing.Point(473, 237)
        Me.btn11.Name = "btn11"
        Me.btn11.Size = New System.Drawing.Size(104, 96)
        Me.btn11.TabIndex = 217
        Me.btn11.Text = "W"
        '
        'btn12
        '
        Me.btn12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn12.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn12.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn12.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn12.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn12.Appearance.Options.UseBackColor = True
        Me.btn12.Appearance.Options.UseBorderColor = True
        Me.btn12.Appearance.Options.UseFont = True
        Me.btn12.Appearance.Options.UseForeColor = True
        Me.btn12.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn12.Location = New System.Drawing.Point(107, 350)
        Me.btn12.Name = "btn12"
        Me.btn12.Size = New System.Drawing.Size(104, 96)
        Me.btn12.TabIndex = 218
        Me.btn12.Text = "W"
        '
        'btn13
        '
        Me.btn13.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn13.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn13.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn13.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn13.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn13.Appearance.Options.UseBackColor = True
        Me.btn13.Appearance.Options.UseBorderColor = True
        Me.btn13.Appearance.Options.UseFont = True
        Me.btn13.Appearance.Options.UseForeColor = True
        Me.btn13.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn13.Location = New System.Drawing.Point(229, 350)
        Me.btn13.Name = "btn13"
        Me.btn13.Size = New System.Drawing.Size(104, 96)
        Me.btn13.TabIndex = 219
        Me.btn13.Text = "W"
        '
        'btn14
        '
        Me.btn14.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn14.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn14.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn14.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn14.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn14.Appearance.Options.UseBackColor = True
        Me.btn14.Appearance.Options.UseBorderColor = True
        Me.btn14.Appearance.Options.UseFont = True
        Me.btn14.Appearance.Options.UseForeColor = True
        Me.btn14.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn14.Location = New System.Drawing.Point(351, 350)
        Me.btn14.Name = "btn14"
        Me.btn14.Size = New System.Drawing.Size(104, 96)
        Me.btn14.TabIndex = 220
        Me.btn14.Text = "W"
        '
        'btn15
        '
        Me.btn15.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn15.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn15.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn15.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn15.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn15.Appearance.Options.UseBackColor = True
        Me.btn15.Appearance.Options.UseBorderColor = True
        Me.btn15.Appearance.Options.UseFont = True
        Me.btn15.Appearance.Options.UseForeColor = True
        Me.btn15.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn15.Location = New System.Drawing.Point(473, 350)
        Me.btn15.Name = "btn15"
        Me.btn15.Size = New System.Drawing.Size(104, 96)
        Me.btn15.TabIndex = 221
        Me.btn15.Text = "W"
        '
        'Frm_Teclas_Atalho
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(736, 502)
        Me.Controls.Add(Me.btn15)
        Me.Controls.Add(Me.btn14)
        Me.Controls.Add(Me.btn13)
        Me.Controls.Add(Me.btn12)
        Me.Controls.Add(Me.btn11)
        Me.Controls.Add(Me.btn10)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.progressBarControl3)
        Me.Controls.Add(Me.btnW)
        Me.Name = "Frm_Teclas_Atalho"
        Me.Text = "Form1"
        CType(Me.progressBarControl3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
