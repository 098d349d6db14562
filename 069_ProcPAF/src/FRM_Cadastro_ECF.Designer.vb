<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Cadastro_ECF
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
        Me.lstECF = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.btnSeleciona = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lstECF
        '
        Me.lstECF.BackColor = System.Drawing.Color.LightCyan
        Me.lstECF.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lstECF.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.lstECF.ForeColor = System.Drawing.Color.Navy
        Me.lstECF.FullRowSelect = True
        Me.lstECF.HideSelection = False
        Me.lstECF.Location = New System.Drawing.Point(8, 8)
        Me.lstECF.MultiSelect = False
        Me.lstECF.Name = "lstECF"
        Me.lstECF.Size = New System.Drawing.Size(464, 240)
        Me.lstECF.TabIndex = 0
        Me.lstECF.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Nº ECF"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Série"
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Modelo"
        Me.ColumnHeader3.Width = 160
        '
        'btnSeleciona
        '
        Me.btnSeleciona.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnSeleciona.Location = New System.Drawing.Point(272, 256)
        Me.btnSeleciona.Name = "btnSeleciona"
        Me.btnSeleciona.Size = New System.Drawing.Size(112, 56)
        Me.btnSeleciona.TabIndex = 1
        Me.btnSeleciona.Text = "OK"
        '
        'btnClose
        '
        Me.btnClose.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnClose.Location = New System.Drawing.Point(392, 256)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 56)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Fim"
        '
        'FRM_Cadastro_ECF
        '
        Me.ClientSize = New System.Drawing.Size(480, 320)
        Me.Controls.Add(Me.lstECF)
        Me.Controls.Add(Me.btnSeleciona)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_ECF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleção de ECF"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstECF As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSeleciona As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
End Class
