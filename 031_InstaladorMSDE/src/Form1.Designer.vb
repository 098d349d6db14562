Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents StiButton1 As Stimulsoft.Controls.StiButton
    Friend WithEvents StiButton2 As Stimulsoft.Controls.StiButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.StiButton1 = New Stimulsoft.Controls.StiButton
        Me.StiButton2 = New Stimulsoft.Controls.StiButton
        Me.SuspendLayout()
        '
        'StiButton1
        '
        Me.StiButton1.BackColor = System.Drawing.Color.Transparent
        Me.StiButton1.Image = Nothing
        Me.StiButton1.Location = New System.Drawing.Point(24, 16)
        Me.StiButton1.Name = "StiButton1"
        Me.StiButton1.Size = New System.Drawing.Size(88, 23)
        Me.StiButton1.TabIndex = 0
        Me.StiButton1.Text = "Instala MSDE"
        '
        'StiButton2
        '
        Me.StiButton2.BackColor = System.Drawing.Color.Transparent
        Me.StiButton2.Image = Nothing
        Me.StiButton2.Location = New System.Drawing.Point(24, 56)
        Me.StiButton2.Name = "StiButton2"
        Me.StiButton2.Size = New System.Drawing.Size(88, 23)
        Me.StiButton2.TabIndex = 1
        Me.StiButton2.Text = "Atacha BD"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(152, 85)
        Me.Controls.Add(Me.StiButton2)
        Me.Controls.Add(Me.StiButton1)
        Me.Name = "Form1"
        Me.Text = "MSDE"
        Me.ResumeLayout(False)

    End Sub
End Class
