<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Cadastro_Livro_Caixa_Transferencia
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GBoxContaSelecionada As System.Windows.Forms.GroupBox
    Friend WithEvents lblLojaDestino As System.Windows.Forms.Label
    Friend WithEvents cbLojaDestino As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbNomeContaDestino As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblContaDestino As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.GBoxContaSelecionada = New System.Windows.Forms.GroupBox
        Me.lblContaDestino = New System.Windows.Forms.Label
        Me.cbNomeContaDestino = New Stimulsoft.Controls.StiComboBox
        Me.cbLojaDestino = New Stimulsoft.Controls.StiComboBox
        Me.lblLojaDestino = New System.Windows.Forms.Label
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GBoxContaSelecionada.SuspendLayout()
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
        Me.PanelControl2.Controls.Add(Me.GBoxContaSelecionada)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 8)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(256, 152)
        Me.PanelControl2.TabIndex = 0
        Me.PanelControl2.Text = "PanelControl2"
        '
        'GBoxContaSelecionada
        '
        Me.GBoxContaSelecionada.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblContaDestino)
        Me.GBoxContaSelecionada.Controls.Add(Me.cbNomeContaDestino)
        Me.GBoxContaSelecionada.Controls.Add(Me.cbLojaDestino)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblLojaDestino)
        Me.GBoxContaSelecionada.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxContaSelecionada.Location = New System.Drawing.Point(8, 8)
        Me.GBoxContaSelecionada.Name = "GBoxContaSelecionada"
        Me.GBoxContaSelecionada.Size = New System.Drawing.Size(240, 136)
        Me.GBoxContaSelecionada.TabIndex = 0
        Me.GBoxContaSelecionada.TabStop = False
        Me.GBoxContaSelecionada.Text = " Escolha"
        '
        'lblContaDestino
        '
        Me.lblContaDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblContaDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContaDestino.ForeColor = System.Drawing.Color.Navy
        Me.lblContaDestino.Location = New System.Drawing.Point(14, 79)
        Me.lblContaDestino.Name = "lblContaDestino"
        Me.lblContaDestino.Size = New System.Drawing.Size(200, 20)
        Me.lblContaDestino.TabIndex = 255
        Me.lblContaDestino.Text = "Conta Financeira - Destino"
        Me.lblContaDestino.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbNomeContaDestino
        '
        Me.cbNomeContaDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbNomeContaDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbNomeContaDestino.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNomeContaDestino.ForeColor = System.Drawing.Color.Navy
        Me.cbNomeContaDestino.Items.AddRange(New Object() {""})
        Me.cbNomeContaDestino.Location = New System.Drawing.Point(14, 103)
        Me.cbNomeContaDestino.Name = "cbNomeContaDestino"
        Me.cbNomeContaDestino.Size = New System.Drawing.Size(208, 23)
        Me.cbNomeContaDestino.TabIndex = 1
        '
        'cbLojaDestino
        '
        Me.cbLojaDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLojaDestino.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLojaDestino.ForeColor = System.Drawing.Color.Navy
        Me.cbLojaDestino.Location = New System.Drawing.Point(14, 44)
        Me.cbLojaDestino.Name = "cbLojaDestino"
        Me.cbLojaDestino.Size = New System.Drawing.Size(208, 23)
        Me.cbLojaDestino.TabIndex = 0
        '
        'lblLojaDestino
        '
        Me.lblLojaDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLojaDestino.ForeColor = System.Drawing.Color.Navy
        Me.lblLojaDestino.Location = New System.Drawing.Point(14, 20)
        Me.lblLojaDestino.Name = "lblLojaDestino"
        Me.lblLojaDestino.Size = New System.Drawing.Size(120, 20)
        Me.lblLojaDestino.TabIndex = 256
        Me.lblLojaDestino.Text = "Loja - Destino"
        Me.lblLojaDestino.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_Cadastro_Livro_Caixa_Transferencia
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(274, 168)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Livro_Caixa_Transferencia"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Movimentação de Contas ::"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GBoxContaSelecionada.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
