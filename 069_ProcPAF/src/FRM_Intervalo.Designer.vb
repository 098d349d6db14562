<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Intervalo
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

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtData1 As Controles.TextoNumerico
    Friend WithEvents txtData2 As Controles.TextoNumerico
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblInput As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Intervalo))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtData1 = New Controles.TextoNumerico()
        Me.txtData2 = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.PanelControl1.Size = New System.Drawing.Size(322, 114)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.txtData1)
        Me.GroupBox1.Controls.Add(Me.txtData2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblInput)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(301, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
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
        'txtData1
        '
        Me.txtData1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtData1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.autoincrescente
        Me.txtData1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtData1.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtData1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData1.ForeColor = System.Drawing.Color.Navy
        Me.txtData1.Formatacao = Controles.TextoNumerico.TipoFormatacao.SomenteNumeros
        Me.txtData1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Definida
        Me.txtData1.Location = New System.Drawing.Point(18, 56)
        Me.txtData1.MaxLength = 10
        Me.txtData1.MostrarMensagem = True
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Size = New System.Drawing.Size(112, 29)
        Me.txtData1.TabIndex = 0
        '
        'txtData2
        '
        Me.txtData2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtData2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.autoincrescente
        Me.txtData2.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtData2.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtData2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData2.ForeColor = System.Drawing.Color.Navy
        Me.txtData2.Formatacao = Controles.TextoNumerico.TipoFormatacao.SomenteNumeros
        Me.txtData2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Definida
        Me.txtData2.Location = New System.Drawing.Point(170, 56)
        Me.txtData2.MaxLength = 10
        Me.txtData2.MostrarMensagem = True
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Size = New System.Drawing.Size(112, 29)
        Me.txtData2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(142, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 23)
        Me.Label1.TabIndex = 434
        Me.Label1.Text = "A"
        '
        'lblInput
        '
        Me.lblInput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInput.ForeColor = System.Drawing.Color.Navy
        Me.lblInput.Location = New System.Drawing.Point(26, 16)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(228, 20)
        Me.lblInput.TabIndex = 435
        Me.lblInput.Text = "Digite o intervalo desejado..."
        Me.lblInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_Intervalo
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(338, 128)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Intervalo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Intervalo ::"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
