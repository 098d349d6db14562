<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Cancelamento_Vendas
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblJustificativa = New System.Windows.Forms.Label()
        Me.txtJustificativa = New System.Windows.Forms.TextBox()
        Me.txtDescricao = New System.Windows.Forms.TextBox()
        Me.lblTopo = New DevExpress.XtraEditors.LabelControl()
        Me.btnMenuFim = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMenuSeleciona = New DevExpress.XtraEditors.SimpleButton()
        Me.chkCancelarContasPagarReceber = New DevExpress.XtraEditors.CheckEdit()
        Me.lstCancelamento = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.lstDesconto = New System.Windows.Forms.ListView()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkCancelarContasPagarReceber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.PanelControl1)
        Me.PanelControl2.Controls.Add(Me.lstDesconto)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 8)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(474, 475)
        Me.PanelControl2.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.lblJustificativa)
        Me.PanelControl1.Controls.Add(Me.txtJustificativa)
        Me.PanelControl1.Controls.Add(Me.txtDescricao)
        Me.PanelControl1.Controls.Add(Me.lblTopo)
        Me.PanelControl1.Controls.Add(Me.btnMenuFim)
        Me.PanelControl1.Controls.Add(Me.btnMenuSeleciona)
        Me.PanelControl1.Controls.Add(Me.chkCancelarContasPagarReceber)
        Me.PanelControl1.Controls.Add(Me.lstCancelamento)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(474, 473)
        Me.PanelControl1.TabIndex = 469
        '
        'lblJustificativa
        '
        Me.lblJustificativa.BackColor = System.Drawing.Color.Transparent
        Me.lblJustificativa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJustificativa.Location = New System.Drawing.Point(9, 312)
        Me.lblJustificativa.Name = "lblJustificativa"
        Me.lblJustificativa.Size = New System.Drawing.Size(75, 13)
        Me.lblJustificativa.TabIndex = 479
        Me.lblJustificativa.Text = "Justificativa"
        '
        'txtJustificativa
        '
        Me.txtJustificativa.BackColor = System.Drawing.SystemColors.Window
        Me.txtJustificativa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtJustificativa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJustificativa.ForeColor = System.Drawing.Color.Navy
        Me.txtJustificativa.Location = New System.Drawing.Point(9, 329)
        Me.txtJustificativa.MaxLength = 120
        Me.txtJustificativa.Multiline = True
        Me.txtJustificativa.Name = "txtJustificativa"
        Me.txtJustificativa.Size = New System.Drawing.Size(456, 64)
        Me.txtJustificativa.TabIndex = 478
        '
        'txtDescricao
        '
        Me.txtDescricao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDescricao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDescricao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricao.ForeColor = System.Drawing.Color.Red
        Me.txtDescricao.Location = New System.Drawing.Point(9, 399)
        Me.txtDescricao.Multiline = True
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.ReadOnly = True
        Me.txtDescricao.Size = New System.Drawing.Size(456, 64)
        Me.txtDescricao.TabIndex = 477
        Me.txtDescricao.Text = "Obs.:"
        '
        'lblTopo
        '
        Me.lblTopo.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblTopo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblTopo.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblTopo.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTopo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblTopo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblTopo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblTopo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTopo.Location = New System.Drawing.Point(9, 8)
        Me.lblTopo.Name = "lblTopo"
        Me.lblTopo.Size = New System.Drawing.Size(312, 33)
        Me.lblTopo.TabIndex = 476
        Me.lblTopo.Text = "Cancelamento"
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
        Me.btnMenuFim.Location = New System.Drawing.Point(340, 73)
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.Size = New System.Drawing.Size(112, 56)
        Me.btnMenuFim.TabIndex = 474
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
        Me.btnMenuSeleciona.Location = New System.Drawing.Point(340, 196)
        Me.btnMenuSeleciona.Name = "btnMenuSeleciona"
        Me.btnMenuSeleciona.Size = New System.Drawing.Size(112, 56)
        Me.btnMenuSeleciona.TabIndex = 473
        Me.btnMenuSeleciona.Text = "Seleciona"
        '
        'chkCancelarContasPagarReceber
        '
        Me.chkCancelarContasPagarReceber.Location = New System.Drawing.Point(9, 290)
        Me.chkCancelarContasPagarReceber.Name = "chkCancelarContasPagarReceber"
        Me.chkCancelarContasPagarReceber.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCancelarContasPagarReceber.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCancelarContasPagarReceber.Properties.Appearance.Options.UseFont = True
        Me.chkCancelarContasPagarReceber.Properties.Appearance.Options.UseForeColor = True
        Me.chkCancelarContasPagarReceber.Properties.Caption = "Cancelar Contas a Pagar e Contas a Receber"
        Me.chkCancelarContasPagarReceber.Size = New System.Drawing.Size(456, 19)
        Me.chkCancelarContasPagarReceber.TabIndex = 469
        Me.chkCancelarContasPagarReceber.ToolTip = "Cancelar Contas a Pagar e Contas a Receber"
        Me.chkCancelarContasPagarReceber.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'lstCancelamento
        '
        Me.lstCancelamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstCancelamento.BackColor = System.Drawing.Color.LightCyan
        Me.lstCancelamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstCancelamento.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lstCancelamento.Font = New System.Drawing.Font("Arial", 17.0!, System.Drawing.FontStyle.Bold)
        Me.lstCancelamento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstCancelamento.FullRowSelect = True
        Me.lstCancelamento.GridLines = True
        Me.lstCancelamento.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstCancelamento.HideSelection = False
        Me.lstCancelamento.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstCancelamento.Location = New System.Drawing.Point(9, 40)
        Me.lstCancelamento.MultiSelect = False
        Me.lstCancelamento.Name = "lstCancelamento"
        Me.lstCancelamento.Scrollable = False
        Me.lstCancelamento.Size = New System.Drawing.Size(312, 244)
        Me.lstCancelamento.TabIndex = 0
        Me.lstCancelamento.UseCompatibleStateImageBehavior = False
        Me.lstCancelamento.View = System.Windows.Forms.View.Details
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
        Me.lstDesconto.Size = New System.Drawing.Size(367, 402)
        Me.lstDesconto.TabIndex = 0
        Me.lstDesconto.UseCompatibleStateImageBehavior = False
        Me.lstDesconto.View = System.Windows.Forms.View.Details
        '
        'FRM_Cancelamento_Vendas
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(490, 493)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cancelamento_Vendas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cancelamento"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.chkCancelarContasPagarReceber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lstDesconto As System.Windows.Forms.ListView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkCancelarContasPagarReceber As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lstCancelamento As System.Windows.Forms.ListView
    Friend WithEvents btnMenuFim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMenuSeleciona As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents lblJustificativa As System.Windows.Forms.Label
    Friend WithEvents txtJustificativa As System.Windows.Forms.TextBox
    Friend WithEvents lblTopo As DevExpress.XtraEditors.LabelControl
End Class
