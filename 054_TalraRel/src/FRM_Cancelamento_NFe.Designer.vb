Partial Class FRM_Cancelamento_NFe
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl

    Friend WithEvents lstDesconto As System.Windows.Forms.ListView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnMenuSeleciona As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblJustificativa As System.Windows.Forms.Label
    Friend WithEvents btnMenuFim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtJustificativa As System.Windows.Forms.TextBox

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.btnMenuFim = New DevExpress.XtraEditors.SimpleButton
        Me.lblJustificativa = New System.Windows.Forms.Label
        Me.txtJustificativa = New System.Windows.Forms.TextBox
        Me.btnMenuSeleciona = New DevExpress.XtraEditors.SimpleButton
        Me.lstDesconto = New System.Windows.Forms.ListView
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.PanelControl1)
        Me.PanelControl2.Controls.Add(Me.lstDesconto)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 8)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(474, 162)
        Me.PanelControl2.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.btnMenuFim)
        Me.PanelControl1.Controls.Add(Me.lblJustificativa)
        Me.PanelControl1.Controls.Add(Me.txtJustificativa)
        Me.PanelControl1.Controls.Add(Me.btnMenuSeleciona)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(474, 160)
        Me.PanelControl1.TabIndex = 469
        '
        'btnMenuFim
        '
        Me.btnMenuFim.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnMenuFim.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnMenuFim.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMenuFim.Appearance.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenuFim.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnMenuFim.Appearance.Options.UseBackColor = True
        Me.btnMenuFim.Appearance.Options.UseBorderColor = True
        Me.btnMenuFim.Appearance.Options.UseFont = True
        Me.btnMenuFim.Appearance.Options.UseForeColor = True
        Me.btnMenuFim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnMenuFim.Location = New System.Drawing.Point(235, 95)
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.Size = New System.Drawing.Size(112, 56)
        Me.btnMenuFim.TabIndex = 480
        Me.btnMenuFim.Text = "Fim"
        '
        'lblJustificativa
        '
        Me.lblJustificativa.BackColor = System.Drawing.Color.Transparent
        Me.lblJustificativa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJustificativa.Location = New System.Drawing.Point(9, 8)
        Me.lblJustificativa.Name = "lblJustificativa"
        Me.lblJustificativa.Size = New System.Drawing.Size(75, 13)
        Me.lblJustificativa.TabIndex = 479
        Me.lblJustificativa.Text = "Justificativa"
        '
        'txtJustificativa
        '
        Me.txtJustificativa.BackColor = System.Drawing.SystemColors.Window
        Me.txtJustificativa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtJustificativa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtJustificativa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJustificativa.ForeColor = System.Drawing.Color.Navy
        Me.txtJustificativa.Location = New System.Drawing.Point(9, 25)
        Me.txtJustificativa.MaxLength = 120
        Me.txtJustificativa.Multiline = True
        Me.txtJustificativa.Name = "txtJustificativa"
        Me.txtJustificativa.Size = New System.Drawing.Size(456, 64)
        Me.txtJustificativa.TabIndex = 478
        '
        'btnMenuSeleciona
        '
        Me.btnMenuSeleciona.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnMenuSeleciona.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnMenuSeleciona.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMenuSeleciona.Appearance.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenuSeleciona.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnMenuSeleciona.Appearance.Options.UseBackColor = True
        Me.btnMenuSeleciona.Appearance.Options.UseBorderColor = True
        Me.btnMenuSeleciona.Appearance.Options.UseFont = True
        Me.btnMenuSeleciona.Appearance.Options.UseForeColor = True
        Me.btnMenuSeleciona.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnMenuSeleciona.Location = New System.Drawing.Point(353, 95)
        Me.btnMenuSeleciona.Name = "btnMenuSeleciona"
        Me.btnMenuSeleciona.Size = New System.Drawing.Size(112, 56)
        Me.btnMenuSeleciona.TabIndex = 473
        Me.btnMenuSeleciona.Text = "Confirmar"
        '
        'lstDesconto
        '
        Me.lstDesconto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstDesconto.BackColor = System.Drawing.Color.LightCyan
        Me.lstDesconto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstDesconto.Font = New System.Drawing.Font("Arial", 17.0!, System.Drawing.FontStyle.Bold)
        Me.lstDesconto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstDesconto.FullRowSelect = True
        Me.lstDesconto.GridLines = True
        Me.lstDesconto.HideSelection = False
        Me.lstDesconto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstDesconto.Location = New System.Drawing.Point(9, 8)
        Me.lstDesconto.MultiSelect = False
        Me.lstDesconto.Name = "lstDesconto"
        Me.lstDesconto.Size = New System.Drawing.Size(367, 89)
        Me.lstDesconto.TabIndex = 0
        Me.lstDesconto.UseCompatibleStateImageBehavior = False
        Me.lstDesconto.View = System.Windows.Forms.View.Details
        '
        'FRM_Cancelamento_NFe
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(490, 180)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cancelamento_NFe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cancelamento"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
