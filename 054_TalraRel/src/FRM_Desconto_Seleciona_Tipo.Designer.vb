Partial Class FRM_Desconto_Seleciona_Tipo
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColunaNome As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ColunaValor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaReais As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSeleciona_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFim_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblHeaderProduto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnZeraDesconto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lstDesconto As System.Windows.Forms.ListView

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstDesconto = New System.Windows.Forms.ListView()
        Me.ColunaCodigo = New System.Windows.Forms.ColumnHeader()
        Me.ColunaNome = New System.Windows.Forms.ColumnHeader()
        Me.ColunaValor = New System.Windows.Forms.ColumnHeader()
        Me.ColunaReais = New System.Windows.Forms.ColumnHeader()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnZeraDesconto = New DevExpress.XtraEditors.SimpleButton()
        Me.lblHeaderProduto = New DevExpress.XtraEditors.LabelControl()
        Me.btnFim_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSeleciona_Touch = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstDesconto
        '
        Me.lstDesconto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstDesconto.BackColor = System.Drawing.Color.LightCyan
        Me.lstDesconto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstDesconto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColunaCodigo, Me.ColunaNome, Me.ColunaValor, Me.ColunaReais})
        Me.lstDesconto.Font = New System.Drawing.Font("Arial", 17.0!, System.Drawing.FontStyle.Bold)
        Me.lstDesconto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstDesconto.FullRowSelect = True
        Me.lstDesconto.GridLines = True
        Me.lstDesconto.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstDesconto.HideSelection = False
        Me.lstDesconto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstDesconto.Location = New System.Drawing.Point(9, 38)
        Me.lstDesconto.MultiSelect = False
        Me.lstDesconto.Name = "lstDesconto"
        Me.lstDesconto.Size = New System.Drawing.Size(370, 362)
        Me.lstDesconto.TabIndex = 0
        Me.lstDesconto.UseCompatibleStateImageBehavior = False
        Me.lstDesconto.View = System.Windows.Forms.View.Details
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.Text = "Codigo"
        Me.ColunaCodigo.Width = 0
        '
        'ColunaNome
        '
        Me.ColunaNome.Text = "Nome"
        Me.ColunaNome.Width = 330
        '
        'ColunaValor
        '
        Me.ColunaValor.Text = "Valor"
        Me.ColunaValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValor.Width = 0
        '
        'ColunaReais
        '
        Me.ColunaReais.Text = "Reais"
        Me.ColunaReais.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColunaReais.Width = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.btnZeraDesconto)
        Me.PanelControl2.Controls.Add(Me.lblHeaderProduto)
        Me.PanelControl2.Controls.Add(Me.btnFim_Touch)
        Me.PanelControl2.Controls.Add(Me.btnSeleciona_Touch)
        Me.PanelControl2.Controls.Add(Me.lstDesconto)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 8)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(600, 408)
        Me.PanelControl2.TabIndex = 0
        '
        'btnZeraDesconto
        '
        Me.btnZeraDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnZeraDesconto.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnZeraDesconto.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnZeraDesconto.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnZeraDesconto.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnZeraDesconto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnZeraDesconto.Appearance.Options.UseBackColor = True
        Me.btnZeraDesconto.Appearance.Options.UseBorderColor = True
        Me.btnZeraDesconto.Appearance.Options.UseFont = True
        Me.btnZeraDesconto.Appearance.Options.UseForeColor = True
        Me.btnZeraDesconto.Appearance.Options.UseTextOptions = True
        Me.btnZeraDesconto.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnZeraDesconto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnZeraDesconto.Location = New System.Drawing.Point(432, 24)
        Me.btnZeraDesconto.Name = "btnZeraDesconto"
        Me.btnZeraDesconto.Size = New System.Drawing.Size(112, 56)
        Me.btnZeraDesconto.TabIndex = 472
        Me.btnZeraDesconto.Text = "Zera Desconto"
        '
        'lblHeaderProduto
        '
        Me.lblHeaderProduto.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderProduto.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderProduto.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeaderProduto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderProduto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderProduto.Location = New System.Drawing.Point(9, 5)
        Me.lblHeaderProduto.Name = "lblHeaderProduto"
        Me.lblHeaderProduto.Size = New System.Drawing.Size(370, 33)
        Me.lblHeaderProduto.TabIndex = 471
        Me.lblHeaderProduto.Text = "Desconto(s)"
        '
        'btnFim_Touch
        '
        Me.btnFim_Touch.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnFim_Touch.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnFim_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFim_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnFim_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFim_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnFim_Touch.Appearance.Options.UseBackColor = True
        Me.btnFim_Touch.Appearance.Options.UseBorderColor = True
        Me.btnFim_Touch.Appearance.Options.UseFont = True
        Me.btnFim_Touch.Appearance.Options.UseForeColor = True
        Me.btnFim_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFim_Touch.Location = New System.Drawing.Point(432, 228)
        Me.btnFim_Touch.Name = "btnFim_Touch"
        Me.btnFim_Touch.Size = New System.Drawing.Size(112, 56)
        Me.btnFim_Touch.TabIndex = 470
        Me.btnFim_Touch.Text = "Fim"
        '
        'btnSeleciona_Touch
        '
        Me.btnSeleciona_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnSeleciona_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnSeleciona_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnSeleciona_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnSeleciona_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnSeleciona_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnSeleciona_Touch.Appearance.Options.UseBackColor = True
        Me.btnSeleciona_Touch.Appearance.Options.UseBorderColor = True
        Me.btnSeleciona_Touch.Appearance.Options.UseFont = True
        Me.btnSeleciona_Touch.Appearance.Options.UseForeColor = True
        Me.btnSeleciona_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnSeleciona_Touch.Location = New System.Drawing.Point(432, 124)
        Me.btnSeleciona_Touch.Name = "btnSeleciona_Touch"
        Me.btnSeleciona_Touch.Size = New System.Drawing.Size(112, 56)
        Me.btnSeleciona_Touch.TabIndex = 469
        Me.btnSeleciona_Touch.Text = "Seleciona"
        '
        'FRM_Desconto_Seleciona_Tipo
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(618, 424)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Desconto_Seleciona_Tipo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tipos de Desconto"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
