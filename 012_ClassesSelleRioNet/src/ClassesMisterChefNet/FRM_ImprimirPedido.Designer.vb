Imports System.ComponentModel

Namespace ClassesMisterChefNet
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_ImprimirPedido
    Inherits DevExpress.XtraEditors.XtraForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_ImprimirPedido))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnNao_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnParcial_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelar_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSim_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblInput = New System.Windows.Forms.Label()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 8)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(304, 186)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnNao_Touch)
        Me.GroupBox1.Controls.Add(Me.btnParcial_Touch)
        Me.GroupBox1.Controls.Add(Me.btnCancelar_Touch)
        Me.GroupBox1.Controls.Add(Me.btnSim_Touch)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.lblInput)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(284, 174)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnNao_Touch
        '
        Me.btnNao_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNao_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(67, 97, 161)
        Me.btnNao_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnNao_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnNao_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnNao_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnNao_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnNao_Touch.Appearance.Options.UseBackColor = True
        Me.btnNao_Touch.Appearance.Options.UseBorderColor = True
        Me.btnNao_Touch.Appearance.Options.UseFont = True
        Me.btnNao_Touch.Appearance.Options.UseForeColor = True
        Me.btnNao_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnNao_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnNao_Touch.Location = New System.Drawing.Point(157, 42)
        Me.btnNao_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnNao_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnNao_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnNao_Touch.Name = "btnNao_Touch"
        Me.btnNao_Touch.Size = New System.Drawing.Size(97, 56)
        Me.btnNao_Touch.TabIndex = 2
        Me.btnNao_Touch.Text = "Não"
        '
        'btnParcial_Touch
        '
        Me.btnParcial_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnParcial_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(67, 97, 161)
        Me.btnParcial_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnParcial_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnParcial_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnParcial_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnParcial_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnParcial_Touch.Appearance.Options.UseBackColor = True
        Me.btnParcial_Touch.Appearance.Options.UseBorderColor = True
        Me.btnParcial_Touch.Appearance.Options.UseFont = True
        Me.btnParcial_Touch.Appearance.Options.UseForeColor = True
        Me.btnParcial_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnParcial_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnParcial_Touch.Location = New System.Drawing.Point(29, 112)
        Me.btnParcial_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnParcial_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnParcial_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnParcial_Touch.Name = "btnParcial_Touch"
        Me.btnParcial_Touch.Size = New System.Drawing.Size(97, 56)
        Me.btnParcial_Touch.TabIndex = 3
        Me.btnParcial_Touch.Text = "Parcial"
        '
        'btnCancelar_Touch
        '
        Me.btnCancelar_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(67, 97, 161)
        Me.btnCancelar_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnCancelar_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCancelar_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnCancelar_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnCancelar_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnCancelar_Touch.Appearance.Options.UseBackColor = True
        Me.btnCancelar_Touch.Appearance.Options.UseBorderColor = True
        Me.btnCancelar_Touch.Appearance.Options.UseFont = True
        Me.btnCancelar_Touch.Appearance.Options.UseForeColor = True
        Me.btnCancelar_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnCancelar_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnCancelar_Touch.Location = New System.Drawing.Point(157, 112)
        Me.btnCancelar_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnCancelar_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCancelar_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnCancelar_Touch.Name = "btnCancelar_Touch"
        Me.btnCancelar_Touch.Size = New System.Drawing.Size(97, 56)
        Me.btnCancelar_Touch.TabIndex = 4
        Me.btnCancelar_Touch.Text = "Cancelar"
        '
        'btnSim_Touch
        '
        Me.btnSim_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSim_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(67, 97, 161)
        Me.btnSim_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnSim_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnSim_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnSim_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnSim_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnSim_Touch.Appearance.Options.UseBackColor = True
        Me.btnSim_Touch.Appearance.Options.UseBorderColor = True
        Me.btnSim_Touch.Appearance.Options.UseFont = True
        Me.btnSim_Touch.Appearance.Options.UseForeColor = True
        Me.btnSim_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnSim_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnSim_Touch.Location = New System.Drawing.Point(29, 42)
        Me.btnSim_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnSim_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSim_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnSim_Touch.Name = "btnSim_Touch"
        Me.btnSim_Touch.Size = New System.Drawing.Size(97, 56)
        Me.btnSim_Touch.TabIndex = 1
        Me.btnSim_Touch.Text = "Sim"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(18, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(8, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 436
        Me.PictureBox1.TabStop = False
        '
        'lblInput
        '
        Me.lblInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInput.ForeColor = System.Drawing.Color.Navy
        Me.lblInput.Location = New System.Drawing.Point(26, 16)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(228, 20)
        Me.lblInput.TabIndex = 435
        Me.lblInput.Text = "Imprimir Pedido?"
        Me.lblInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_ImprimirPedido
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(320, 199)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_ImprimirPedido"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Imprimir Pedido ::"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblInput As System.Windows.Forms.Label
    Friend WithEvents btnNao_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnParcial_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelar_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSim_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
End Namespace
