<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Msgbox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblMsgBox As System.Windows.Forms.Label
    Friend WithEvents btSim3 As System.Windows.Forms.Button
    Friend WithEvents btNao3 As System.Windows.Forms.Button
    Friend WithEvents pbImage As System.Windows.Forms.PictureBox
    Friend WithEvents btCancela3 As System.Windows.Forms.Button
    Friend WithEvents btNao2 As System.Windows.Forms.Button
    Friend WithEvents btSim2 As System.Windows.Forms.Button
    Friend WithEvents btOk1 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Msgbox))
        Me.lblMsgBox = New System.Windows.Forms.Label()
        Me.btSim3 = New System.Windows.Forms.Button()
        Me.btNao3 = New System.Windows.Forms.Button()
        Me.pbImage = New System.Windows.Forms.PictureBox()
        Me.btCancela3 = New System.Windows.Forms.Button()
        Me.btNao2 = New System.Windows.Forms.Button()
        Me.btSim2 = New System.Windows.Forms.Button()
        Me.btOk1 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'lblMsgBox
        '
        Me.lblMsgBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMsgBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsgBox.Location = New System.Drawing.Point(112, 24)
        Me.lblMsgBox.Name = "lblMsgBox"
        Me.lblMsgBox.Size = New System.Drawing.Size(472, 72)
        Me.lblMsgBox.TabIndex = 0
        Me.lblMsgBox.Text = "Texto da Mensagem ?"
        Me.lblMsgBox.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btSim3
        '
        Me.btSim3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btSim3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btSim3.Location = New System.Drawing.Point(17, 128)
        Me.btSim3.Name = "btSim3"
        Me.btSim3.Size = New System.Drawing.Size(184, 40)
        Me.btSim3.TabIndex = 4
        Me.btSim3.Text = "&Sim"
        Me.btSim3.Visible = False
        '
        'btNao3
        '
        Me.btNao3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btNao3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btNao3.Location = New System.Drawing.Point(221, 128)
        Me.btNao3.Name = "btNao3"
        Me.btNao3.Size = New System.Drawing.Size(184, 40)
        Me.btNao3.TabIndex = 5
        Me.btNao3.Text = "&Nao"
        Me.btNao3.Visible = False
        '
        'pbImage
        '
        Me.pbImage.Location = New System.Drawing.Point(24, 32)
        Me.pbImage.Name = "pbImage"
        Me.pbImage.Size = New System.Drawing.Size(56, 56)
        Me.pbImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbImage.TabIndex = 3
        Me.pbImage.TabStop = False
        '
        'btCancela3
        '
        Me.btCancela3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btCancela3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btCancela3.Location = New System.Drawing.Point(425, 128)
        Me.btCancela3.Name = "btCancela3"
        Me.btCancela3.Size = New System.Drawing.Size(184, 40)
        Me.btCancela3.TabIndex = 6
        Me.btCancela3.Text = "&Cancelar"
        Me.btCancela3.Visible = False
        '
        'btNao2
        '
        Me.btNao2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btNao2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btNao2.Location = New System.Drawing.Point(325, 128)
        Me.btNao2.Name = "btNao2"
        Me.btNao2.Size = New System.Drawing.Size(184, 40)
        Me.btNao2.TabIndex = 3
        Me.btNao2.Text = "&Nao"
        Me.btNao2.Visible = False
        '
        'btSim2
        '
        Me.btSim2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btSim2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btSim2.Location = New System.Drawing.Point(117, 128)
        Me.btSim2.Name = "btSim2"
        Me.btSim2.Size = New System.Drawing.Size(184, 40)
        Me.btSim2.TabIndex = 2
        Me.btSim2.Text = "&Sim"
        Me.btSim2.Visible = False
        '
        'btOk1
        '
        Me.btOk1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btOk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btOk1.Location = New System.Drawing.Point(221, 128)
        Me.btOk1.Name = "btOk1"
        Me.btOk1.Size = New System.Drawing.Size(184, 40)
        Me.btOk1.TabIndex = 1
        Me.btOk1.Text = "&OK"
        Me.btOk1.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(36, 36)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'FRM_Msgbox
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(626, 184)
        Me.ControlBox = False
        Me.Controls.Add(Me.btOk1)
        Me.Controls.Add(Me.pbImage)
        Me.Controls.Add(Me.lblMsgBox)
        Me.Controls.Add(Me.btNao2)
        Me.Controls.Add(Me.btSim2)
        Me.Controls.Add(Me.btSim3)
        Me.Controls.Add(Me.btCancela3)
        Me.Controls.Add(Me.btNao3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Msgbox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fidelidade"
        Me.ResumeLayout(False)

    End Sub

End Class
