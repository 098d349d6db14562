<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbertura
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pbxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents chkAceito As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNaoAceito As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblTermosUso As System.Windows.Forms.Label
    Friend WithEvents lnkTermosUso As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnMenuFiscal As MenuPAF.SimpleButtonMenuPAF
    Friend WithEvents lblPathMD5 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbertura))
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.pbxLogo = New System.Windows.Forms.PictureBox()
        Me.chkAceito = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoAceito = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTermosUso = New System.Windows.Forms.Label()
        Me.lnkTermosUso = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPathMD5 = New System.Windows.Forms.Label()
        Me.btnMenuFiscal = New MenuPAF.SimpleButtonMenuPAF()
        CType(Me.pbxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAceito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoAceito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbxLogo
        '
        Me.pbxLogo.BackColor = System.Drawing.Color.Transparent
        Me.pbxLogo.Image = CType(resources.GetObject("pbxLogo.Image"), System.Drawing.Image)
        Me.pbxLogo.Location = New System.Drawing.Point(31, -38)
        Me.pbxLogo.Name = "pbxLogo"
        Me.pbxLogo.Size = New System.Drawing.Size(360, 280)
        Me.pbxLogo.TabIndex = 63
        Me.pbxLogo.TabStop = False
        '
        'chkAceito
        '
        Me.chkAceito.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkAceito.Location = New System.Drawing.Point(113, 298)
        Me.chkAceito.Name = "chkAceito"
        Me.chkAceito.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAceito.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkAceito.Properties.Appearance.Options.UseFont = True
        Me.chkAceito.Properties.Appearance.Options.UseForeColor = True
        Me.chkAceito.Properties.Caption = "Aceito"
        Me.chkAceito.Size = New System.Drawing.Size(64, 19)
        Me.chkAceito.TabIndex = 64
        '
        'chkNaoAceito
        '
        Me.chkNaoAceito.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkNaoAceito.Location = New System.Drawing.Point(238, 298)
        Me.chkNaoAceito.Name = "chkNaoAceito"
        Me.chkNaoAceito.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNaoAceito.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkNaoAceito.Properties.Appearance.Options.UseFont = True
        Me.chkNaoAceito.Properties.Appearance.Options.UseForeColor = True
        Me.chkNaoAceito.Properties.Caption = "Não aceito"
        Me.chkNaoAceito.Size = New System.Drawing.Size(72, 19)
        Me.chkNaoAceito.TabIndex = 65
        '
        'lblTermosUso
        '
        Me.lblTermosUso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTermosUso.Location = New System.Drawing.Point(7, 200)
        Me.lblTermosUso.Name = "lblTermosUso"
        Me.lblTermosUso.Size = New System.Drawing.Size(409, 72)
        Me.lblTermosUso.TabIndex = 66
        Me.lblTermosUso.Text = resources.GetString("lblTermosUso.Text")
        Me.lblTermosUso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkTermosUso
        '
        Me.lnkTermosUso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkTermosUso.Location = New System.Drawing.Point(7, 261)
        Me.lnkTermosUso.Name = "lnkTermosUso"
        Me.lnkTermosUso.Size = New System.Drawing.Size(409, 19)
        Me.lnkTermosUso.TabIndex = 67
        Me.lnkTermosUso.TabStop = True
        Me.lnkTermosUso.Text = "http://www.fornecedor.example/software/clientesoftware"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(271, 261)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 16)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPathMD5
        '
        Me.lblPathMD5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPathMD5.BackColor = System.Drawing.Color.White
        Me.lblPathMD5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPathMD5.ForeColor = System.Drawing.Color.Crimson
        Me.lblPathMD5.Location = New System.Drawing.Point(8, 342)
        Me.lblPathMD5.Name = "lblPathMD5"
        Me.lblPathMD5.Size = New System.Drawing.Size(408, 16)
        Me.lblPathMD5.TabIndex = 69
        Me.lblPathMD5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMenuFiscal
        '
        Me.btnMenuFiscal.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnMenuFiscal.Appearance.BackColor = System.Drawing.Color.White
        Me.btnMenuFiscal.Appearance.BackColor2 = System.Drawing.Color.White
        Me.btnMenuFiscal.Appearance.BorderColor = System.Drawing.Color.Black
        Me.btnMenuFiscal.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnMenuFiscal.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnMenuFiscal.Appearance.Options.UseBackColor = True
        Me.btnMenuFiscal.Appearance.Options.UseBorderColor = True
        Me.btnMenuFiscal.Appearance.Options.UseFont = True
        Me.btnMenuFiscal.Appearance.Options.UseForeColor = True
        Me.btnMenuFiscal.Appearance.Options.UseTextOptions = True
        Me.btnMenuFiscal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnMenuFiscal.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnMenuFiscal.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnMenuFiscal.ComCLS = Nothing
        Me.btnMenuFiscal.ExibirItensECF = False
        Me.btnMenuFiscal.FontMenu = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenuFiscal.ForeColorMenu = System.Drawing.Color.Black
        Me.btnMenuFiscal.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnMenuFiscal.Location = New System.Drawing.Point(341, 333)
        Me.btnMenuFiscal.Name = "btnMenuFiscal"
        Me.btnMenuFiscal.Size = New System.Drawing.Size(80, 24)
        Me.btnMenuFiscal.TabIndex = 593
        Me.btnMenuFiscal.Text = "Menu Fiscal"
        Me.btnMenuFiscal.UsarECF = Nothing
        '
        'frmAbertura
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(422, 358)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnMenuFiscal)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkNaoAceito)
        Me.Controls.Add(Me.chkAceito)
        Me.Controls.Add(Me.lnkTermosUso)
        Me.Controls.Add(Me.lblTermosUso)
        Me.Controls.Add(Me.pbxLogo)
        Me.Controls.Add(Me.lblPathMD5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAbertura"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.pbxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAceito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoAceito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
