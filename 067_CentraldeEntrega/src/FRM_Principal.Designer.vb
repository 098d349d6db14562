<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Principal
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Principal))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnFim = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PwbAguarde = New DevExpress.XtraEditors.SimpleButton
        Me.spbCapturar = New DevExpress.XtraEditors.SimpleButton
        Me.pbar = New DevExpress.XtraEditors.ProgressBarControl
        Me.Panel1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pbar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Location = New System.Drawing.Point(264, 352)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(0, 11)
        Me.GroupBox1.TabIndex = 439
        Me.GroupBox1.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.btnFim)
        Me.Panel1.Controls.Add(Me.PanelControl1)
        Me.Panel1.Location = New System.Drawing.Point(-2, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(422, 152)
        Me.Panel1.TabIndex = 441
        '
        'btnFim
        '
        Me.btnFim.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Int32), CType(CType(225, Byte), Int32), CType(CType(253, Byte), Int32))
        Me.btnFim.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Int32), CType(CType(165, Byte), Int32), CType(CType(228, Byte), Int32))
        Me.btnFim.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFim.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnFim.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnFim.Appearance.Options.UseBackColor = True
        Me.btnFim.Appearance.Options.UseBorderColor = True
        Me.btnFim.Appearance.Options.UseForeColor = True
        Me.btnFim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFim.Image = CType(resources.GetObject("btnFim.Image"), System.Drawing.Image)
        Me.btnFim.Location = New System.Drawing.Point(353, 1)
        Me.btnFim.Margin = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.btnFim.Name = "btnFim"
        Me.btnFim.Size = New System.Drawing.Size(69, 33)
        Me.btnFim.TabIndex = 442
        Me.btnFim.Text = "&Fim"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.PwbAguarde)
        Me.PanelControl1.Controls.Add(Me.spbCapturar)
        Me.PanelControl1.Controls.Add(Me.pbar)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(400, 83)
        Me.PanelControl1.TabIndex = 2
        Me.PanelControl1.TabStop = True
        '
        'PwbAguarde
        '
        Me.PwbAguarde.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.PwbAguarde.Appearance.BackColor2 = System.Drawing.SystemColors.Info
        Me.PwbAguarde.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Int32), CType(CType(198, Byte), Int32), CType(CType(239, Byte), Int32))
        Me.PwbAguarde.Appearance.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.PwbAguarde.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.PwbAguarde.Appearance.Options.UseBackColor = True
        Me.PwbAguarde.Appearance.Options.UseBorderColor = True
        Me.PwbAguarde.Appearance.Options.UseFont = True
        Me.PwbAguarde.Appearance.Options.UseForeColor = True
        Me.PwbAguarde.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.PwbAguarde.Location = New System.Drawing.Point(12, 10)
        Me.PwbAguarde.Name = "PwbAguarde"
        Me.PwbAguarde.Size = New System.Drawing.Size(376, 32)
        Me.PwbAguarde.TabIndex = 454
        Me.PwbAguarde.Text = "Aguarde, verificando pedidos..."
        '
        'spbCapturar
        '
        Me.spbCapturar.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.spbCapturar.Appearance.Options.UseForeColor = True
        Me.spbCapturar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.spbCapturar.Enabled = False
        Me.spbCapturar.Location = New System.Drawing.Point(312, 50)
        Me.spbCapturar.Name = "spbCapturar"
        Me.spbCapturar.Size = New System.Drawing.Size(75, 23)
        Me.spbCapturar.TabIndex = 453
        Me.spbCapturar.Text = "Capturar"
        '
        'pbar
        '
        Me.pbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbar.Location = New System.Drawing.Point(12, 16)
        Me.pbar.Name = "pbar"
        Me.pbar.Properties.AccessibleName = "custom"
        Me.pbar.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Int32), CType(CType(204, Byte), Int32), CType(CType(247, Byte), Int32))
        Me.pbar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pbar.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.pbar.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pbar.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.pbar.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.pbar.Size = New System.Drawing.Size(376, 16)
        Me.pbar.TabIndex = 49
        Me.pbar.Visible = False
        '
        'FRM_Principal
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Int32), CType(CType(198, Byte), Int32), CType(CType(239, Byte), Int32))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(418, 146)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FRM_Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Captura Pedidos"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.pbar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents spbCapturar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pbar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents btnFim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PwbAguarde As DevExpress.XtraEditors.SimpleButton
End Class
