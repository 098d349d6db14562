<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Exporta_Cadastro_Produtos_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstExportacao As System.Windows.Forms.ListView
    Friend WithEvents btnTopo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMenuFim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMenuSeleciona As DevExpress.XtraEditors.SimpleButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.btnMenuFim = New DevExpress.XtraEditors.SimpleButton
        Me.btnMenuSeleciona = New DevExpress.XtraEditors.SimpleButton
        Me.btnTopo = New DevExpress.XtraEditors.SimpleButton
        Me.lstExportacao = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.PanelControl1.Controls.Add(Me.btnMenuSeleciona)
        Me.PanelControl1.Controls.Add(Me.btnTopo)
        Me.PanelControl1.Controls.Add(Me.lstExportacao)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 8)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(474, 224)
        Me.PanelControl1.TabIndex = 470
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
        Me.btnMenuFim.Location = New System.Drawing.Point(336, 123)
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.Size = New System.Drawing.Size(112, 56)
        Me.btnMenuFim.TabIndex = 472
        Me.btnMenuFim.Text = "Fim"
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
        Me.btnMenuSeleciona.Location = New System.Drawing.Point(336, 36)
        Me.btnMenuSeleciona.Name = "btnMenuSeleciona"
        Me.btnMenuSeleciona.Size = New System.Drawing.Size(112, 56)
        Me.btnMenuSeleciona.TabIndex = 471
        Me.btnMenuSeleciona.Text = "Seleciona"
        '
        'btnTopo
        '
        Me.btnTopo.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnTopo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnTopo.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnTopo.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.btnTopo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnTopo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnTopo.Appearance.Options.UseBackColor = True
        Me.btnTopo.Appearance.Options.UseBorderColor = True
        Me.btnTopo.Appearance.Options.UseFont = True
        Me.btnTopo.Appearance.Options.UseForeColor = True
        Me.btnTopo.Appearance.Options.UseTextOptions = True
        Me.btnTopo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnTopo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnTopo.Location = New System.Drawing.Point(8, 5)
        Me.btnTopo.Name = "btnTopo"
        Me.btnTopo.Size = New System.Drawing.Size(312, 33)
        Me.btnTopo.TabIndex = 469
        Me.btnTopo.Text = "Tipo Exportação"
        '
        'lstExportacao
        '
        Me.lstExportacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstExportacao.BackColor = System.Drawing.Color.LightCyan
        Me.lstExportacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstExportacao.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lstExportacao.Font = New System.Drawing.Font("Arial", 17.0!, System.Drawing.FontStyle.Bold)
        Me.lstExportacao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstExportacao.FullRowSelect = True
        Me.lstExportacao.GridLines = True
        Me.lstExportacao.HideSelection = False
        Me.lstExportacao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstExportacao.Location = New System.Drawing.Point(8, 8)
        Me.lstExportacao.MultiSelect = False
        Me.lstExportacao.Name = "lstExportacao"
        Me.lstExportacao.Scrollable = False
        Me.lstExportacao.Size = New System.Drawing.Size(312, 203)
        Me.lstExportacao.TabIndex = 0
        Me.lstExportacao.UseCompatibleStateImageBehavior = False
        Me.lstExportacao.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Codigo"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nome"
        Me.ColumnHeader2.Width = 330
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Valor"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Reais"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 0
        '
        'FRM_Exporta_Cadastro_Produtos_Seleciona
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(490, 240)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Exporta_Cadastro_Produtos_Seleciona"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exportação"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
