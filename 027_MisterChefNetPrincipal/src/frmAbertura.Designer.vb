Partial Class frmAbertura
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pbxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblAguarde As System.Windows.Forms.Label
    Friend WithEvents pbxAguarde As System.Windows.Forms.PictureBox
    Friend WithEvents chkAceito As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNaoAceito As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblTermosUso As System.Windows.Forms.Label
    Friend WithEvents lnkTermosUso As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAbertura))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pbxAguarde = New System.Windows.Forms.PictureBox
        Me.lblAguarde = New System.Windows.Forms.Label
        Me.pbxLogo = New System.Windows.Forms.PictureBox
        Me.chkAceito = New DevExpress.XtraEditors.CheckEdit
        Me.chkNaoAceito = New DevExpress.XtraEditors.CheckEdit
        Me.lblTermosUso = New System.Windows.Forms.Label
        Me.lnkTermosUso = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.chkAceito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoAceito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbxAguarde
        '
        Me.pbxAguarde.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbxAguarde.Image = CType(resources.GetObject("pbxAguarde.Image"), System.Drawing.Image)
        Me.pbxAguarde.Location = New System.Drawing.Point(196, 334)
        Me.pbxAguarde.Name = "pbxAguarde"
        Me.pbxAguarde.Size = New System.Drawing.Size(220, 18)
        Me.pbxAguarde.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbxAguarde.TabIndex = 62
        Me.pbxAguarde.TabStop = False
        Me.pbxAguarde.Visible = False
        '
        'lblAguarde
        '
        Me.lblAguarde.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAguarde.BackColor = System.Drawing.Color.White
        Me.lblAguarde.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAguarde.ForeColor = System.Drawing.Color.Navy
        Me.lblAguarde.Location = New System.Drawing.Point(131, 332)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(136, 23)
        Me.lblAguarde.TabIndex = 61
        Me.lblAguarde.Text = "Aguarde..."
        Me.lblAguarde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAguarde.Visible = False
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
        Me.chkAceito.TabStop = False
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
        Me.chkNaoAceito.TabStop = False
        '
        'lblTermosUso
        '
        Me.lblTermosUso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTermosUso.Location = New System.Drawing.Point(7, 200)
        Me.lblTermosUso.Name = "lblTermosUso"
        Me.lblTermosUso.Size = New System.Drawing.Size(409, 72)
        Me.lblTermosUso.TabIndex = 66
        Me.lblTermosUso.Text = "O direito de uso do software está condicionado aos termos do Contrato de Licença d" & _
            "e Uso de Software e Prestação de Serviços que encontra-se registrado no 1° Carto" & _
            "rio de Registro de Títulos e Documentos de São Paulo, sob o número 3.395.917, bem" & _
            " como disponível no seguinte endereço eletrônico:"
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
        Me.lnkTermosUso.Text = "http://www.software-vendor.example/software/clientesoftware"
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
        'frmAbertura
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(422, 358)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkNaoAceito)
        Me.Controls.Add(Me.chkAceito)
        Me.Controls.Add(Me.lnkTermosUso)
        Me.Controls.Add(Me.lblTermosUso)
        Me.Controls.Add(Me.pbxAguarde)
        Me.Controls.Add(Me.pbxLogo)
        Me.Controls.Add(Me.lblAguarde)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAbertura"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.chkAceito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoAceito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
