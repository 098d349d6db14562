Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnuGeral As System.Windows.Forms.MainMenu
    Friend WithEvents fbdCaminho As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lblCaminho As System.Windows.Forms.Label
    Friend WithEvents gbxGeral As System.Windows.Forms.GroupBox
    Friend WithEvents btnCaminho As System.Windows.Forms.Button
    Friend WithEvents txtCaminho As System.Windows.Forms.TextBox
    Friend WithEvents rbtMega As System.Windows.Forms.RadioButton
    Friend WithEvents rbtFortes As System.Windows.Forms.RadioButton
    Friend WithEvents btnGerar As System.Windows.Forms.Button
    Friend WithEvents mniFim As System.Windows.Forms.MenuItem
    Friend WithEvents rbtMicrosiga As System.Windows.Forms.RadioButton
    Friend WithEvents cbxModeloMicrosiga As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mnuGeral = New System.Windows.Forms.MainMenu
        Me.mniFim = New System.Windows.Forms.MenuItem
        Me.fbdCaminho = New System.Windows.Forms.FolderBrowserDialog
        Me.lblCaminho = New System.Windows.Forms.Label
        Me.gbxGeral = New System.Windows.Forms.GroupBox
        Me.cbxModeloMicrosiga = New System.Windows.Forms.ComboBox
        Me.rbtMicrosiga = New System.Windows.Forms.RadioButton
        Me.btnGerar = New System.Windows.Forms.Button
        Me.rbtFortes = New System.Windows.Forms.RadioButton
        Me.rbtMega = New System.Windows.Forms.RadioButton
        Me.btnCaminho = New System.Windows.Forms.Button
        Me.txtCaminho = New System.Windows.Forms.TextBox
        Me.gbxGeral.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuGeral
        '
        Me.mnuGeral.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniFim})
        '
        'mniFim
        '
        Me.mniFim.Index = 0
        Me.mniFim.Text = "Fim"
        '
        'lblCaminho
        '
        Me.lblCaminho.Location = New System.Drawing.Point(16, 32)
        Me.lblCaminho.Name = "lblCaminho"
        Me.lblCaminho.Size = New System.Drawing.Size(144, 20)
        Me.lblCaminho.TabIndex = 0
        Me.lblCaminho.Text = "Diretório exportação:"
        Me.lblCaminho.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbxGeral
        '
        Me.gbxGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxGeral.Controls.Add(Me.cbxModeloMicrosiga)
        Me.gbxGeral.Controls.Add(Me.rbtMicrosiga)
        Me.gbxGeral.Controls.Add(Me.btnGerar)
        Me.gbxGeral.Controls.Add(Me.rbtFortes)
        Me.gbxGeral.Controls.Add(Me.rbtMega)
        Me.gbxGeral.Controls.Add(Me.btnCaminho)
        Me.gbxGeral.Controls.Add(Me.txtCaminho)
        Me.gbxGeral.Controls.Add(Me.lblCaminho)
        Me.gbxGeral.Location = New System.Drawing.Point(6, 6)
        Me.gbxGeral.Name = "gbxGeral"
        Me.gbxGeral.Size = New System.Drawing.Size(478, 170)
        Me.gbxGeral.TabIndex = 0
        Me.gbxGeral.TabStop = False
        '
        'cbxModeloMicrosiga
        '
        Me.cbxModeloMicrosiga.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxModeloMicrosiga.Items.AddRange(New Object() {"1", "2", "3"})
        Me.cbxModeloMicrosiga.Location = New System.Drawing.Point(132, 130)
        Me.cbxModeloMicrosiga.Name = "cbxModeloMicrosiga"
        Me.cbxModeloMicrosiga.Size = New System.Drawing.Size(44, 21)
        Me.cbxModeloMicrosiga.TabIndex = 7
        Me.cbxModeloMicrosiga.Visible = False
        '
        'rbtMicrosiga
        '
        Me.rbtMicrosiga.Location = New System.Drawing.Point(32, 128)
        Me.rbtMicrosiga.Name = "rbtMicrosiga"
        Me.rbtMicrosiga.Size = New System.Drawing.Size(80, 24)
        Me.rbtMicrosiga.TabIndex = 6
        Me.rbtMicrosiga.Text = "Microsiga"
        '
        'btnGerar
        '
        Me.btnGerar.Location = New System.Drawing.Point(416, 31)
        Me.btnGerar.Name = "btnGerar"
        Me.btnGerar.Size = New System.Drawing.Size(48, 23)
        Me.btnGerar.TabIndex = 3
        Me.btnGerar.Text = "Gerar"
        '
        'rbtFortes
        '
        Me.rbtFortes.Location = New System.Drawing.Point(32, 96)
        Me.rbtFortes.Name = "rbtFortes"
        Me.rbtFortes.Size = New System.Drawing.Size(80, 24)
        Me.rbtFortes.TabIndex = 5
        Me.rbtFortes.Text = "Fortes"
        '
        'rbtMega
        '
        Me.rbtMega.Location = New System.Drawing.Point(32, 64)
        Me.rbtMega.Name = "rbtMega"
        Me.rbtMega.Size = New System.Drawing.Size(80, 24)
        Me.rbtMega.TabIndex = 4
        Me.rbtMega.Text = "Mega"
        '
        'btnCaminho
        '
        Me.btnCaminho.Location = New System.Drawing.Point(384, 31)
        Me.btnCaminho.Name = "btnCaminho"
        Me.btnCaminho.Size = New System.Drawing.Size(24, 23)
        Me.btnCaminho.TabIndex = 2
        Me.btnCaminho.Text = "..."
        '
        'txtCaminho
        '
        Me.txtCaminho.BackColor = System.Drawing.Color.White
        Me.txtCaminho.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCaminho.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaminho.Location = New System.Drawing.Point(132, 32)
        Me.txtCaminho.Name = "txtCaminho"
        Me.txtCaminho.ReadOnly = True
        Me.txtCaminho.Size = New System.Drawing.Size(244, 20)
        Me.txtCaminho.TabIndex = 1
        Me.txtCaminho.Text = ""
        '
        'frmPrincipal
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(490, 183)
        Me.Controls.Add(Me.gbxGeral)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Menu = Me.mnuGeral
        Me.MinimizeBox = False
        Me.Name = "frmPrincipal"
        Me.Text = "Integrador"
        Me.gbxGeral.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
