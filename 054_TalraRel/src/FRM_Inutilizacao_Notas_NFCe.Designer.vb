<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Inutilizacao_Notas_NFCe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Inutilizacao_Notas_NFCe))
        Me.txtNumeroFinal = New Controles.TextoNumerico()
        Me.txtNumeroInicial = New Controles.TextoNumerico()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblInput = New System.Windows.Forms.Label()
        Me.txtMotivoInutilizacao = New Controles.TextoNumerico()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNumeroFinal
        '
        Me.txtNumeroFinal.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroFinal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNumeroFinal.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroFinal.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtNumeroFinal.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroFinal.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroFinal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtNumeroFinal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNumeroFinal.Location = New System.Drawing.Point(168, 57)
        Me.txtNumeroFinal.MaxLength = 9
        Me.txtNumeroFinal.MostrarMensagem = True
        Me.txtNumeroFinal.Name = "txtNumeroFinal"
        Me.txtNumeroFinal.Size = New System.Drawing.Size(112, 29)
        Me.txtNumeroFinal.TabIndex = 1
        '
        'txtNumeroInicial
        '
        Me.txtNumeroInicial.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroInicial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNumeroInicial.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroInicial.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtNumeroInicial.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroInicial.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroInicial.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtNumeroInicial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNumeroInicial.Location = New System.Drawing.Point(16, 57)
        Me.txtNumeroInicial.MaxLength = 9
        Me.txtNumeroInicial.MostrarMensagem = True
        Me.txtNumeroInicial.Name = "txtNumeroInicial"
        Me.txtNumeroInicial.Size = New System.Drawing.Size(112, 29)
        Me.txtNumeroInicial.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.GroupBox1)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 8)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(401, 199)
        Me.PanelControl2.TabIndex = 0
        Me.PanelControl2.TabStop = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblInput)
        Me.GroupBox1.Controls.Add(Me.txtMotivoInutilizacao)
        Me.GroupBox1.Controls.Add(Me.txtNumeroInicial)
        Me.GroupBox1.Controls.Add(Me.txtNumeroFinal)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(378, 183)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(16, 106)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(8, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 436
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(8, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 436
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(140, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 23)
        Me.Label2.TabIndex = 434
        Me.Label2.Text = "A"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(24, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 20)
        Me.Label1.TabIndex = 435
        Me.Label1.Text = "Motivo da Inutilização"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInput
        '
        Me.lblInput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInput.ForeColor = System.Drawing.Color.Navy
        Me.lblInput.Location = New System.Drawing.Point(24, 17)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(228, 20)
        Me.lblInput.TabIndex = 435
        Me.lblInput.Text = "Digite o intervalo desejado"
        Me.lblInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMotivoInutilizacao
        '
        Me.txtMotivoInutilizacao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtMotivoInutilizacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtMotivoInutilizacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMotivoInutilizacao.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtMotivoInutilizacao.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotivoInutilizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtMotivoInutilizacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtMotivoInutilizacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtMotivoInutilizacao.Location = New System.Drawing.Point(16, 142)
        Me.txtMotivoInutilizacao.MaxLength = 230
        Me.txtMotivoInutilizacao.MostrarMensagem = True
        Me.txtMotivoInutilizacao.Name = "txtMotivoInutilizacao"
        Me.txtMotivoInutilizacao.Size = New System.Drawing.Size(348, 29)
        Me.txtMotivoInutilizacao.TabIndex = 2
        '
        'FRM_Inutilizacao_Notas_NFCe
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(415, 213)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Inutilizacao_Notas_NFCe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".: Inutilização de Notas NFC-e :."
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtNumeroInicial As Controles.TextoNumerico
    Friend WithEvents txtNumeroFinal As Controles.TextoNumerico
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMotivoInutilizacao As Controles.TextoNumerico
    Friend WithEvents lblInput As System.Windows.Forms.Label
End Class
