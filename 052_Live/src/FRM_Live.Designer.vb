Partial Class FRM_Live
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents gbStatus As System.Windows.Forms.GroupBox
    Friend WithEvents pbStatus As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents btnMinimizar As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Live))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.gbStatus = New System.Windows.Forms.GroupBox()
        Me.pbStatus = New System.Windows.Forms.ProgressBar()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.btnMinimizar = New System.Windows.Forms.Button()
        Me.gbStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'gbStatus
        '
        Me.gbStatus.Controls.Add(Me.pbStatus)
        Me.gbStatus.ForeColor = System.Drawing.Color.Navy
        Me.gbStatus.Location = New System.Drawing.Point(8, 28)
        Me.gbStatus.Name = "gbStatus"
        Me.gbStatus.Size = New System.Drawing.Size(336, 64)
        Me.gbStatus.TabIndex = 0
        Me.gbStatus.TabStop = False
        Me.gbStatus.Text = " Status"
        '
        'pbStatus
        '
        Me.pbStatus.Location = New System.Drawing.Point(16, 24)
        Me.pbStatus.Name = "pbStatus"
        Me.pbStatus.Size = New System.Drawing.Size(304, 23)
        Me.pbStatus.TabIndex = 0
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinimizar.Location = New System.Drawing.Point(325, 7)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(18, 18)
        Me.btnMinimizar.TabIndex = 2
        Me.btnMinimizar.Text = "-"
        Me.btnMinimizar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FRM_Live
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(354, 102)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnMinimizar)
        Me.Controls.Add(Me.gbStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FRM_Live"
        Me.Text = "Live (Pririro Misterchef)"
        Me.gbStatus.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
