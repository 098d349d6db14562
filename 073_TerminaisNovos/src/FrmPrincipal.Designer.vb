<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrincipal
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ListTerminais = New System.Windows.Forms.ListView()
        Me.ListConectados = New System.Windows.Forms.ListView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'ListTerminais
        '
        Me.ListTerminais.Location = New System.Drawing.Point(8, 8)
        Me.ListTerminais.Name = "ListTerminais"
        Me.ListTerminais.Size = New System.Drawing.Size(420, 200)
        Me.ListTerminais.TabIndex = 0
        Me.ListTerminais.View = System.Windows.Forms.View.Details
        '
        'ListConectados
        '
        Me.ListConectados.Location = New System.Drawing.Point(436, 8)
        Me.ListConectados.Name = "ListConectados"
        Me.ListConectados.Size = New System.Drawing.Size(120, 200)
        Me.ListConectados.TabIndex = 1
        Me.ListConectados.View = System.Windows.Forms.View.List
        '
        'Timer1
        '
        Me.Timer1.Interval = 100
        '
        'FrmPrincipal
        '
        Me.ClientSize = New System.Drawing.Size(564, 216)
        Me.Controls.Add(Me.ListTerminais)
        Me.Controls.Add(Me.ListConectados)
        Me.Name = "FrmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Terminais"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ListTerminais As System.Windows.Forms.ListView
    Friend WithEvents ListConectados As System.Windows.Forms.ListView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
