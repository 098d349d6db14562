<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TecladoCodigo
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbxTopo As System.Windows.Forms.GroupBox
    Friend WithEvents lblTecladoVirtual As System.Windows.Forms.Label
    Friend WithEvents gbxCentro As System.Windows.Forms.GroupBox
    Friend WithEvents btnFim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLimpar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCodigo As Controles.TextoNumerico
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbxTopo = New System.Windows.Forms.GroupBox()
        Me.lblTecladoVirtual = New System.Windows.Forms.Label()
        Me.gbxCentro = New System.Windows.Forms.GroupBox()
        Me.txtCodigo = New Controles.TextoNumerico()
        Me.btnFim = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLimpar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnter = New DevExpress.XtraEditors.SimpleButton()
        Me.btn9 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn8 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn7 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn6 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.gbxTopo.SuspendLayout()
        Me.gbxCentro.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxTopo
        '
        Me.gbxTopo.Controls.Add(Me.lblTecladoVirtual)
        Me.gbxTopo.Location = New System.Drawing.Point(8, 4)
        Me.gbxTopo.Name = "gbxTopo"
        Me.gbxTopo.Size = New System.Drawing.Size(296, 48)
        Me.gbxTopo.TabIndex = 1
        Me.gbxTopo.TabStop = False
        '
        'lblTecladoVirtual
        '
        Me.lblTecladoVirtual.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTecladoVirtual.ForeColor = System.Drawing.Color.Navy
        Me.lblTecladoVirtual.Location = New System.Drawing.Point(8, 14)
        Me.lblTecladoVirtual.Name = "lblTecladoVirtual"
        Me.lblTecladoVirtual.Size = New System.Drawing.Size(145, 25)
        Me.lblTecladoVirtual.TabIndex = 0
        Me.lblTecladoVirtual.Text = "Operador"
        Me.lblTecladoVirtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbxCentro
        '
        Me.gbxCentro.Controls.Add(Me.txtCodigo)
        Me.gbxCentro.Controls.Add(Me.btnFim)
        Me.gbxCentro.Controls.Add(Me.btnLimpar)
        Me.gbxCentro.Controls.Add(Me.btnEnter)
        Me.gbxCentro.Controls.Add(Me.btn9)
        Me.gbxCentro.Controls.Add(Me.btn8)
        Me.gbxCentro.Controls.Add(Me.btn7)
        Me.gbxCentro.Controls.Add(Me.btn6)
        Me.gbxCentro.Controls.Add(Me.btn5)
        Me.gbxCentro.Controls.Add(Me.btn4)
        Me.gbxCentro.Controls.Add(Me.btn0)
        Me.gbxCentro.Controls.Add(Me.btn3)
        Me.gbxCentro.Controls.Add(Me.btn2)
        Me.gbxCentro.Controls.Add(Me.btn1)
        Me.gbxCentro.Location = New System.Drawing.Point(8, 52)
        Me.gbxCentro.Name = "gbxCentro"
        Me.gbxCentro.Size = New System.Drawing.Size(296, 328)
        Me.gbxCentro.TabIndex = 0
        Me.gbxCentro.TabStop = False
        '
        'txtCodigo
        '
        Me.txtCodigo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigo.BackColor = System.Drawing.Color.White
        Me.txtCodigo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BackColor_branco
        Me.txtCodigo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigo.Foco = Controles.TextoNumerico.TipoGotFocus.Limpa
        Me.txtCodigo.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo
        Me.txtCodigo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtCodigo.Location = New System.Drawing.Point(8, 16)
        Me.txtCodigo.MaxLength = 10
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(280, 47)
        Me.txtCodigo.TabIndex = 0
        Me.txtCodigo.TabStop = False
        '
        'btnFim
        '
        Me.btnFim.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnFim.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnFim.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFim.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.btnFim.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFim.Appearance.Options.UseBackColor = True
        Me.btnFim.Appearance.Options.UseBorderColor = True
        Me.btnFim.Appearance.Options.UseFont = True
        Me.btnFim.Appearance.Options.UseForeColor = True
        Me.btnFim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFim.Location = New System.Drawing.Point(224, 72)
        Me.btnFim.Name = "btnFim"
        Me.btnFim.Size = New System.Drawing.Size(64, 56)
        Me.btnFim.TabIndex = 13
        Me.btnFim.TabStop = False
        Me.btnFim.Text = "fim"
        '
        'btnLimpar
        '
        Me.btnLimpar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLimpar.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        Me.btnLimpar.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnLimpar.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.btnLimpar.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnLimpar.Appearance.Options.UseBackColor = True
        Me.btnLimpar.Appearance.Options.UseBorderColor = True
        Me.btnLimpar.Appearance.Options.UseFont = True
        Me.btnLimpar.Appearance.Options.UseForeColor = True
        Me.btnLimpar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnLimpar.Location = New System.Drawing.Point(8, 264)
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(136, 56)
        Me.btnLimpar.TabIndex = 12
        Me.btnLimpar.TabStop = False
        Me.btnLimpar.Text = "limpar"
        '
        'btnEnter
        '
        Me.btnEnter.Appearance.BackColor = System.Drawing.Color.ForestGreen
        Me.btnEnter.Appearance.BackColor2 = System.Drawing.Color.LightGreen
        Me.btnEnter.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnEnter.Appearance.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold)
        Me.btnEnter.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnEnter.Appearance.Options.UseBackColor = True
        Me.btnEnter.Appearance.Options.UseBorderColor = True
        Me.btnEnter.Appearance.Options.UseFont = True
        Me.btnEnter.Appearance.Options.UseForeColor = True
        Me.btnEnter.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnEnter.Location = New System.Drawing.Point(224, 200)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(64, 120)
        Me.btnEnter.TabIndex = 11
        Me.btnEnter.TabStop = False
        Me.btnEnter.Tag = "E      n       t        e       r"
        Me.btnEnter.Text = "ok"
        '
        'btn9
        '
        Me.btn9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn9.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn9.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn9.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn9.Appearance.Options.UseBackColor = True
        Me.btn9.Appearance.Options.UseBorderColor = True
        Me.btn9.Appearance.Options.UseFont = True
        Me.btn9.Appearance.Options.UseForeColor = True
        Me.btn9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn9.Location = New System.Drawing.Point(152, 72)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(64, 56)
        Me.btn9.TabIndex = 10
        Me.btn9.TabStop = False
        Me.btn9.Text = "9"
        '
        'btn8
        '
        Me.btn8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn8.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn8.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn8.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn8.Appearance.Options.UseBackColor = True
        Me.btn8.Appearance.Options.UseBorderColor = True
        Me.btn8.Appearance.Options.UseFont = True
        Me.btn8.Appearance.Options.UseForeColor = True
        Me.btn8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn8.Location = New System.Drawing.Point(80, 72)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(64, 56)
        Me.btn8.TabIndex = 9
        Me.btn8.TabStop = False
        Me.btn8.Text = "8"
        '
        'btn7
        '
        Me.btn7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn7.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn7.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn7.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn7.Appearance.Options.UseBackColor = True
        Me.btn7.Appearance.Options.UseBorderColor = True
        Me.btn7.Appearance.Options.UseFont = True
        Me.btn7.Appearance.Options.UseForeColor = True
        Me.btn7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn7.Location = New System.Drawing.Point(8, 72)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(64, 56)
        Me.btn7.TabIndex = 8
        Me.btn7.TabStop = False
        Me.btn7.Text = "7"
        '
        'btn6
        '
        Me.btn6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn6.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn6.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn6.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn6.Appearance.Options.UseBackColor = True
        Me.btn6.Appearance.Options.UseBorderColor = True
        Me.btn6.Appearance.Options.UseFont = True
        Me.btn6.Appearance.Options.UseForeColor = True
        Me.btn6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn6.Location = New System.Drawing.Point(152, 136)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(64, 56)
        Me.btn6.TabIndex = 7
        Me.btn6.TabStop = False
        Me.btn6.Text = "6"
        '
        'btn5
        '
        Me.btn5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn5.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn5.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn5.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn5.Appearance.Options.UseBackColor = True
        Me.btn5.Appearance.Options.UseBorderColor = True
        Me.btn5.Appearance.Options.UseFont = True
        Me.btn5.Appearance.Options.UseForeColor = True
        Me.btn5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn5.Location = New System.Drawing.Point(80, 136)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(64, 56)
        Me.btn5.TabIndex = 6
        Me.btn5.TabStop = False
        Me.btn5.Text = "5"
        '
        'btn4
        '
        Me.btn4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn4.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn4.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn4.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn4.Appearance.Options.UseBackColor = True
        Me.btn4.Appearance.Options.UseBorderColor = True
        Me.btn4.Appearance.Options.UseFont = True
        Me.btn4.Appearance.Options.UseForeColor = True
        Me.btn4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn4.Location = New System.Drawing.Point(8, 136)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(64, 56)
        Me.btn4.TabIndex = 5
        Me.btn4.TabStop = False
        Me.btn4.Text = "4"
        '
        'btn0
        '
        Me.btn0.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn0.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn0.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn0.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn0.Appearance.Options.UseBackColor = True
        Me.btn0.Appearance.Options.UseBorderColor = True
        Me.btn0.Appearance.Options.UseFont = True
        Me.btn0.Appearance.Options.UseForeColor = True
        Me.btn0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn0.Location = New System.Drawing.Point(152, 264)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(64, 56)
        Me.btn0.TabIndex = 1
        Me.btn0.TabStop = False
        Me.btn0.Text = "0"
        '
        'btn3
        '
        Me.btn3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn3.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn3.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn3.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn3.Appearance.Options.UseBackColor = True
        Me.btn3.Appearance.Options.UseBorderColor = True
        Me.btn3.Appearance.Options.UseFont = True
        Me.btn3.Appearance.Options.UseForeColor = True
        Me.btn3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn3.Location = New System.Drawing.Point(152, 200)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(64, 56)
        Me.btn3.TabIndex = 4
        Me.btn3.TabStop = False
        Me.btn3.Text = "3"
        '
        'btn2
        '
        Me.btn2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn2.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn2.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn2.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn2.Appearance.Options.UseBackColor = True
        Me.btn2.Appearance.Options.UseBorderColor = True
        Me.btn2.Appearance.Options.UseFont = True
        Me.btn2.Appearance.Options.UseForeColor = True
        Me.btn2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn2.Location = New System.Drawing.Point(80, 200)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(64, 56)
        Me.btn2.TabIndex = 3
        Me.btn2.TabStop = False
        Me.btn2.Text = "2"
        '
        'btn1
        '
        Me.btn1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn1.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btn1.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn1.Appearance.Options.UseBackColor = True
        Me.btn1.Appearance.Options.UseBorderColor = True
        Me.btn1.Appearance.Options.UseFont = True
        Me.btn1.Appearance.Options.UseForeColor = True
        Me.btn1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn1.Location = New System.Drawing.Point(8, 200)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(64, 56)
        Me.btn1.TabIndex = 2
        Me.btn1.TabStop = False
        Me.btn1.Text = "1"
        '
        'TecladoCodigo
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Controls.Add(Me.gbxTopo)
        Me.Controls.Add(Me.gbxCentro)
        Me.Name = "TecladoCodigo"
        Me.Size = New System.Drawing.Size(312, 388)
        Me.gbxTopo.ResumeLayout(False)
        Me.gbxCentro.ResumeLayout(False)
        Me.gbxCentro.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
