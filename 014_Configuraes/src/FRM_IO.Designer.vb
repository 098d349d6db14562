<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_IO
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Public WithEvents AxIO1 As AxIOLib.AxIO
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_IO))
        Me.AxIO1 = New AxIOLib.AxIO
        Me.lblInfo = New System.Windows.Forms.Label
        CType(Me.AxIO1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxIO1
        '
        Me.AxIO1.Enabled = True
        Me.AxIO1.Location = New System.Drawing.Point(118, 89)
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
        'FRM_IO
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(284, 154)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.AxIO1)
        Me.Name = "FRM_IO"
        Me.Text = "IO"
        CType(Me.AxIO1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
