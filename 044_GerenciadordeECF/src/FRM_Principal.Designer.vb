<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Principal
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuConfiguracao As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGaveta As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSair As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblStatus = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuConfiguracao = New System.Windows.Forms.MenuItem("&Configuração")
        Me.mnuGaveta = New System.Windows.Forms.MenuItem("&Gaveta")
        Me.mnuSair = New System.Windows.Forms.MenuItem("&Sair")
        Me.SuspendLayout()
        Me.Timer1.Interval = 1000
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuConfiguracao, Me.mnuGaveta, Me.mnuSair})
        Me.ClientSize = New System.Drawing.Size(400, 120)
        Me.Controls.Add(Me.lblStatus)
        Me.Menu = Me.MainMenu1
        Me.Name = "FRM_Principal"
        Me.Text = "G-ECF - Gerenciador de ECF"
        Me.ResumeLayout(False)
    End Sub

End Class
