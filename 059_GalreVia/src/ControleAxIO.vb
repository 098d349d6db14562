' Wraps an AxIOLib.AxIO ActiveX control in a Windows Forms Control, creating it hidden in the
' constructor and exposing it through the read-only IO property.
Imports System.Windows.Forms


Partial Class ControleAxIO
    Inherits Control

    ReadOnly Property IO() As AxIOLib.AxIO
        Get
            Return m_IO1
        End Get
    End Property

    Public Sub New()
        m_IO1 = New AxIOLib.AxIO
        ' BeginInit and EndInit bracket the setup, so the saved OcxState from resources and the
        ' other properties are applied together.
        CType(Me.m_IO1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.m_IO1.Enabled = True
        Me.m_IO1.Location = New System.Drawing.Point(336, 328)
        Me.m_IO1.Name = "IO1"
        Me.m_IO1.OcxState = CType(My.Resources.Resource1.IO1_OcxState, System.Windows.Forms.AxHost.State)
        Me.m_IO1.RightToLeft = False
        Me.m_IO1.Size = New System.Drawing.Size(48, 48)
        Me.m_IO1.TabIndex = 255
        Me.m_IO1.Visible = False
        Me.Controls.Add(Me.m_IO1)
        CType(Me.m_IO1, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
