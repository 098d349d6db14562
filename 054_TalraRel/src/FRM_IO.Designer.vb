<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FRM_IO
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Public WithEvents AxIO1 As AxIOLib.AxIO
    Public WithEvents AxIO2 As AxIOLib.AxIO
    Public WithEvents AxIO3 As AxIOLib.AxIO

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_IO))
        Me.AxIO1 = New AxIOLib.AxIO
        Me.lblInfo = New System.Windows.Forms.Label
        Me.AxIO2 = New AxIOLib.AxIO
        Me.AxIO3 = New AxIOLib.AxIO
        CType(Me.AxIO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxIO2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxIO3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxIO1
        '
        Me.AxIO1.Enabled = True
        Me.AxIO1.Location = New System.Drawing.Point(40, 88)
        Me.AxIO1.Name = "AxIO1"
        Me.AxIO1.OcxState = CType(resources.GetObject("AxIO1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxIO1.Size = New System.Drawing.Size(48, 48)
        Me.AxIO1.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(42, 17)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(200, 56)
        Me.lblInfo.TabIndex = 1
        Me.lblInfo.Text = "Esse form é utilizado apenas para armazenar o componente I/O Control, pois quando" & _
            " há problema de licença na máquina, o componente some."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AxIO2
        '
        Me.AxIO2.Enabled = True
        Me.AxIO2.Location = New System.Drawing.Point(112, 88)
        Me.AxIO2.Name = "AxIO2"
        Me.AxIO2.OcxState = CType(resources.GetObject("AxIO2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxIO2.Size = New System.Drawing.Size(48, 48)
        Me.AxIO2.TabIndex = 2
        '
        'AxIO3
        '
        Me.AxIO3.Enabled = True
        Me.AxIO3.Location = New System.Drawing.Point(184, 88)
        Me.AxIO3.Name = "AxIO3"
        Me.AxIO3.OcxState = CType(resources.GetObject("AxIO3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxIO3.Size = New System.Drawing.Size(48, 48)
        Me.AxIO3.TabIndex = 3
        '
        'FRM_IO
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(284, 154)
        Me.Controls.Add(Me.AxIO3)
        Me.Controls.Add(Me.AxIO2)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.AxIO1)
        Me.Name = "FRM_IO"
        Me.Text = "IO"
        CType(Me.AxIO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxIO2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxIO3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
