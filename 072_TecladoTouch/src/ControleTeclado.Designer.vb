Partial Class ControleTeclado
    Inherits System.Windows.Forms.UserControl

    'UserControl esta substituindo o método Dispose para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtDisplay As Controles.TextoNumerico
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblRetorno As System.Windows.Forms.Label
    Friend WithEvents lblOperacao As System.Windows.Forms.Label
    Friend WithEvents lblRetorno2 As System.Windows.Forms.Label
    Friend WithEvents lblRetorno3 As System.Windows.Forms.Label
    Friend WithEvents lblOperacaoPadrao As System.Windows.Forms.Label
    Friend WithEvents lblAcionaDigital As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ControleTeclado))
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.lblRetorno = New System.Windows.Forms.Label
		Me.lblOperacao = New System.Windows.Forms.Label
		Me.lblRetorno2 = New System.Windows.Forms.Label
		Me.lblRetorno3 = New System.Windows.Forms.Label
		Me.lblOperacaoPadrao = New System.Windows.Forms.Label
		Me.lblAcionaDigital = New System.Windows.Forms.Label
		Me.btnponto = New DevExpress.XtraEditors.SimpleButton
		Me.btnfim = New DevExpress.XtraEditors.SimpleButton
		Me.btnlimpa = New DevExpress.XtraEditors.SimpleButton
		Me.btnenter = New DevExpress.XtraEditors.SimpleButton
		Me.btnDigital = New DevExpress.XtraEditors.SimpleButton
		Me.btn8 = New DevExpress.XtraEditors.SimpleButton
		Me.btn7 = New DevExpress.XtraEditors.SimpleButton
		Me.btn9 = New DevExpress.XtraEditors.SimpleButton
		Me.btn4 = New DevExpress.XtraEditors.SimpleButton
		Me.btn5 = New DevExpress.XtraEditors.SimpleButton
		Me.btn6 = New DevExpress.XtraEditors.SimpleButton
		Me.btn1 = New DevExpress.XtraEditors.SimpleButton
		Me.btn2 = New DevExpress.XtraEditors.SimpleButton
		Me.btn3 = New DevExpress.XtraEditors.SimpleButton
		Me.btn0 = New DevExpress.XtraEditors.SimpleButton
		Me.txtDisplay = New Controles.TextoNumerico
		Me.SuspendLayout()
		'
		'Timer1
		'
		Me.Timer1.Enabled = True
		'
		'lblRetorno
		'
		Me.lblRetorno.Location = New System.Drawing.Point(104, 4)
		Me.lblRetorno.Name = "lblRetorno"
		Me.lblRetorno.Size = New System.Drawing.Size(56, 16)
		Me.lblRetorno.TabIndex = 188
		Me.lblRetorno.Text = "lblRetorno"
		Me.lblRetorno.Visible = False
		'
		'lblOperacao
		'
		Me.lblOperacao.AutoSize = True
		Me.lblOperacao.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOperacao.ForeColor = System.Drawing.Color.Navy
		Me.lblOperacao.Location = New System.Drawing.Point(8, -4)
		Me.lblOperacao.Name = "lblOperacao"
		Me.lblOperacao.Size = New System.Drawing.Size(101, 22)
		Me.lblOperacao.TabIndex = 189
		Me.lblOperacao.Text = "Operação"
		Me.lblOperacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblRetorno2
		'
		Me.lblRetorno2.Location = New System.Drawing.Point(160, 4)
		Me.lblRetorno2.Name = "lblRetorno2"
		Me.lblRetorno2.Size = New System.Drawing.Size(64, 16)
		Me.lblRetorno2.TabIndex = 190
		Me.lblRetorno2.Text = "lblRetorno2"
		Me.lblRetorno2.Visible = False
		'
		'lblRetorno3
		'
		Me.lblRetorno3.Location = New System.Drawing.Point(224, 4)
		Me.lblRetorno3.Name = "lblRetorno3"
		Me.lblRetorno3.Size = New System.Drawing.Size(64, 16)
		Me.lblRetorno3.TabIndex = 191
		Me.lblRetorno3.Text = "lblRetorno3"
		Me.lblRetorno3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblRetorno3.Visible = False
		'
		'lblOperacaoPadrao
		'
		Me.lblOperacaoPadrao.Location = New System.Drawing.Point(224, 24)
		Me.lblOperacaoPadrao.Name = "lblOperacaoPadrao"
		Me.lblOperacaoPadrao.Size = New System.Drawing.Size(56, 16)
		Me.lblOperacaoPadrao.TabIndex = 192
		Me.lblOperacaoPadrao.Text = "lblOperacaoPadrao"
		Me.lblOperacaoPadrao.Visible = False
		'
		'lblAcionaDigital
		'
		Me.lblAcionaDigital.Location = New System.Drawing.Point(8, 64)
		Me.lblAcionaDigital.Name = "lblAcionaDigital"
		Me.lblAcionaDigital.Size = New System.Drawing.Size(64, 16)
		Me.lblAcionaDigital.TabIndex = 194
		Me.lblAcionaDigital.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblAcionaDigital.Visible = False
		'
		'btnponto
		'
		Me.btnponto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
		Me.btnponto.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
		Me.btnponto.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btnponto.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
		Me.btnponto.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btnponto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btnponto.Appearance.Options.UseBackColor = True
		Me.btnponto.Appearance.Options.UseBorderColor = True
		Me.btnponto.Appearance.Options.UseFont = True
		Me.btnponto.Appearance.Options.UseForeColor = True
		Me.btnponto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btnponto.Location = New System.Drawing.Point(152, 270)
		Me.btnponto.Name = "btnponto"
		Me.btnponto.Size = New System.Drawing.Size(64, 56)
		Me.btnponto.TabIndex = 205
		Me.btnponto.Text = ","
		'
		'btnfim
		'
		Me.btnfim.Appearance.BackColor = System.Drawing.Color.Maroon
		Me.btnfim.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
		Me.btnfim.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btnfim.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
		Me.btnfim.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btnfim.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btnfim.Appearance.Options.UseBackColor = True
		Me.btnfim.Appearance.Options.UseBorderColor = True
		Me.btnfim.Appearance.Options.UseFont = True
		Me.btnfim.Appearance.Options.UseForeColor = True
		Me.btnfim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btnfim.Location = New System.Drawing.Point(224, 80)
		Me.btnfim.Name = "btnfim"
		Me.btnfim.Size = New System.Drawing.Size(64, 56)
		Me.btnfim.TabIndex = 206
		Me.btnfim.Text = "Fim"
		'
		'btnlimpa
		'
		Me.btnlimpa.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.btnlimpa.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
		Me.btnlimpa.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btnlimpa.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
		Me.btnlimpa.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btnlimpa.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btnlimpa.Appearance.Options.UseBackColor = True
		Me.btnlimpa.Appearance.Options.UseBorderColor = True
		Me.btnlimpa.Appearance.Options.UseFont = True
		Me.btnlimpa.Appearance.Options.UseForeColor = True
		Me.btnlimpa.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btnlimpa.Location = New System.Drawing.Point(8, 270)
		Me.btnlimpa.Name = "btnlimpa"
		Me.btnlimpa.Size = New System.Drawing.Size(64, 56)
		Me.btnlimpa.TabIndex = 207
		Me.btnlimpa.Text = "Limpa"
		'
		'btnenter
		'
		Me.btnenter.Appearance.BackColor = System.Drawing.Color.ForestGreen
		Me.btnenter.Appearance.BackColor2 = System.Drawing.Color.LightGreen
		Me.btnenter.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btnenter.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
		Me.btnenter.Appearance.ForeColor = System.Drawing.Color.White
		Me.btnenter.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btnenter.Appearance.Options.UseBackColor = True
		Me.btnenter.Appearance.Options.UseBorderColor = True
		Me.btnenter.Appearance.Options.UseFont = True
		Me.btnenter.Appearance.Options.UseForeColor = True
		Me.btnenter.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btnenter.Location = New System.Drawing.Point(224, 208)
		Me.btnenter.Name = "btnenter"
		Me.btnenter.Size = New System.Drawing.Size(64, 119)
		Me.btnenter.TabIndex = 208
		Me.btnenter.Text = "Enter"
		'
		'btnDigital
		'
		Me.btnDigital.Appearance.BackColor = System.Drawing.Color.IndianRed
		Me.btnDigital.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.btnDigital.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btnDigital.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
		Me.btnDigital.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btnDigital.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btnDigital.Appearance.Options.UseBackColor = True
		Me.btnDigital.Appearance.Options.UseBorderColor = True
		Me.btnDigital.Appearance.Options.UseFont = True
		Me.btnDigital.Appearance.Options.UseForeColor = True
		Me.btnDigital.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btnDigital.Image = CType(resources.GetObject("btnDigital.Image"), System.Drawing.Image)
		Me.btnDigital.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
		Me.btnDigital.Location = New System.Drawing.Point(224, 142)
		Me.btnDigital.Name = "btnDigital"
		Me.btnDigital.Size = New System.Drawing.Size(64, 56)
		Me.btnDigital.TabIndex = 209
		'
		'btn8
		'
		Me.btn8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
		Me.btn8.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
		Me.btn8.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btn8.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
		Me.btn8.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btn8.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btn8.Appearance.Options.UseBackColor = True
		Me.btn8.Appearance.Options.UseBorderColor = True
		Me.btn8.Appearance.Options.UseFont = True
		Me.btn8.Appearance.Options.UseForeColor = True
		Me.btn8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btn8.Location = New System.Drawing.Point(80, 80)
		Me.btn8.Name = "btn8"
		Me.btn8.Size = New System.Drawing.Size(64, 56)
		Me.btn8.TabIndex = 211
		Me.btn8.Text = "8"
		'
		'btn7
		'
		Me.btn7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
		Me.btn7.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
		Me.btn7.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btn7.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
		Me.btn7.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btn7.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btn7.Appearance.Options.UseBackColor = True
		Me.btn7.Appearance.Options.UseBorderColor = True
		Me.btn7.Appearance.Options.UseFont = True
		Me.btn7.Appearance.Options.UseForeColor = True
		Me.btn7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btn7.Location = New System.Drawing.Point(8, 80)
		Me.btn7.Name = "btn7"
		Me.btn7.Size = New System.Drawing.Size(64, 56)
		Me.btn7.TabIndex = 212
		Me.btn7.Text = "7"
		'
		'btn9
		'
		Me.btn9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
		Me.btn9.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
		Me.btn9.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btn9.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
		Me.btn9.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btn9.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btn9.Appearance.Options.UseBackColor = True
		Me.btn9.Appearance.Options.UseBorderColor = True
		Me.btn9.Appearance.Options.UseFont = True
		Me.btn9.Appearance.Options.UseForeColor = True
		Me.btn9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btn9.Location = New System.Drawing.Point(152, 80)
		Me.btn9.Name = "btn9"
		Me.btn9.Size = New System.Drawing.Size(64, 56)
		Me.btn9.TabIndex = 213
		Me.btn9.Text = "9"
		'
		'btn4
		'
		Me.btn4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
		Me.btn4.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
		Me.btn4.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btn4.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
		Me.btn4.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btn4.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btn4.Appearance.Options.UseBackColor = True
		Me.btn4.Appearance.Options.UseBorderColor = True
		Me.btn4.Appearance.Options.UseFont = True
		Me.btn4.Appearance.Options.UseForeColor = True
		Me.btn4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btn4.Location = New System.Drawing.Point(8, 142)
		Me.btn4.Name = "btn4"
		Me.btn4.Size = New System.Drawing.Size(64, 56)
		Me.btn4.TabIndex = 214
		Me.btn4.Text = "4"
		'
		'btn5
		'
		Me.btn5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
		Me.btn5.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
		Me.btn5.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btn5.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
		Me.btn5.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btn5.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btn5.Appearance.Options.UseBackColor = True
		Me.btn5.Appearance.Options.UseBorderColor = True
		Me.btn5.Appearance.Options.UseFont = True
		Me.btn5.Appearance.Options.UseForeColor = True
		Me.btn5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btn5.Location = New System.Drawing.Point(80, 142)
		Me.btn5.Name = "btn5"
		Me.btn5.Size = New System.Drawing.Size(64, 56)
		Me.btn5.TabIndex = 215
		Me.btn5.Text = "5"
		'
		'btn6
		'
		Me.btn6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
		Me.btn6.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
		Me.btn6.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btn6.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
		Me.btn6.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btn6.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btn6.Appearance.Options.UseBackColor = True
		Me.btn6.Appearance.Options.UseBorderColor = True
		Me.btn6.Appearance.Options.UseFont = True
		Me.btn6.Appearance.Options.UseForeColor = True
		Me.btn6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btn6.Location = New System.Drawing.Point(152, 142)
		Me.btn6.Name = "btn6"
		Me.btn6.Size = New System.Drawing.Size(64, 56)
		Me.btn6.TabIndex = 216
		Me.btn6.Text = "6"
		'
		'btn1
		'
		Me.btn1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
		Me.btn1.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
		Me.btn1.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btn1.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
		Me.btn1.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btn1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btn1.Appearance.Options.UseBackColor = True
		Me.btn1.Appearance.Options.UseBorderColor = True
		Me.btn1.Appearance.Options.UseFont = True
		Me.btn1.Appearance.Options.UseForeColor = True
		Me.btn1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btn1.Location = New System.Drawing.Point(8, 208)
		Me.btn1.Name = "btn1"
		Me.btn1.Size = New System.Drawing.Size(64, 56)
		Me.btn1.TabIndex = 217
		Me.btn1.Text = "1"
		'
		'btn2
		'
		Me.btn2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
		Me.btn2.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
		Me.btn2.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btn2.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
		Me.btn2.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btn2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btn2.Appearance.Options.UseBackColor = True
		Me.btn2.Appearance.Options.UseBorderColor = True
		Me.btn2.Appearance.Options.UseFont = True
		Me.btn2.Appearance.Options.UseForeColor = True
		Me.btn2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btn2.Location = New System.Drawing.Point(80, 208)
		Me.btn2.Name = "btn2"
		Me.btn2.Size = New System.Drawing.Size(64, 56)
		Me.btn2.TabIndex = 218
		Me.btn2.Text = "2"
		'
		'btn3
		'
		Me.btn3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
		Me.btn3.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
		Me.btn3.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btn3.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
		Me.btn3.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btn3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btn3.Appearance.Options.UseBackColor = True
		Me.btn3.Appearance.Options.UseBorderColor = True
		Me.btn3.Appearance.Options.UseFont = True
		Me.btn3.Appearance.Options.UseForeColor = True
		Me.btn3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btn3.Location = New System.Drawing.Point(152, 208)
		Me.btn3.Name = "btn3"
		Me.btn3.Size = New System.Drawing.Size(64, 56)
		Me.btn3.TabIndex = 219
		Me.btn3.Text = "3"
		'
		'btn0
		'
		Me.btn0.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
		Me.btn0.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
		Me.btn0.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btn0.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
		Me.btn0.Appearance.ForeColor = System.Drawing.Color.LightCyan
		Me.btn0.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.btn0.Appearance.Options.UseBackColor = True
		Me.btn0.Appearance.Options.UseBorderColor = True
		Me.btn0.Appearance.Options.UseFont = True
		Me.btn0.Appearance.Options.UseForeColor = True
		Me.btn0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btn0.Location = New System.Drawing.Point(80, 270)
		Me.btn0.Name = "btn0"
		Me.btn0.Size = New System.Drawing.Size(64, 56)
		Me.btn0.TabIndex = 220
		Me.btn0.Text = "0"
		'
		'txtDisplay
		'
		Me.txtDisplay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtDisplay.AutoCompletar = Controles.TextoNumerico.SimNao.Não
		Me.txtDisplay.BackColor = System.Drawing.Color.White
		Me.txtDisplay.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.[Default]
		Me.txtDisplay.EnterTab = Controles.TextoNumerico.SimNao.Sim
		Me.txtDisplay.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
		Me.txtDisplay.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDisplay.ForeColor = System.Drawing.Color.Navy
		Me.txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.Somente_Numeros
		Me.txtDisplay.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Default
		Me.txtDisplay.Location = New System.Drawing.Point(8, 23)
		Me.txtDisplay.MaxLength = 8
		Me.txtDisplay.MostrarMensagem = True
		Me.txtDisplay.Name = "txtDisplay"
		Me.txtDisplay.Size = New System.Drawing.Size(280, 47)
		Me.txtDisplay.TabIndex = 0
		Me.txtDisplay.TabStop = False
		'
		'ControleTeclado
		'
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Controls.Add(Me.btn0)
		Me.Controls.Add(Me.btn3)
		Me.Controls.Add(Me.btn2)
		Me.Controls.Add(Me.btn1)
		Me.Controls.Add(Me.btn6)
		Me.Controls.Add(Me.btn5)
		Me.Controls.Add(Me.btn4)
		Me.Controls.Add(Me.btn9)
		Me.Controls.Add(Me.btn7)
		Me.Controls.Add(Me.btn8)
		Me.Controls.Add(Me.btnDigital)
		Me.Controls.Add(Me.btnenter)
		Me.Controls.Add(Me.btnlimpa)
		Me.Controls.Add(Me.btnfim)
		Me.Controls.Add(Me.btnponto)
		Me.Controls.Add(Me.lblRetorno3)
		Me.Controls.Add(Me.lblRetorno2)
		Me.Controls.Add(Me.lblOperacao)
		Me.Controls.Add(Me.lblRetorno)
		Me.Controls.Add(Me.txtDisplay)
		Me.Controls.Add(Me.lblAcionaDigital)
		Me.Controls.Add(Me.lblOperacaoPadrao)
		Me.Name = "ControleTeclado"
		Me.Size = New System.Drawing.Size(296, 336)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents btnponto As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btnfim As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btnlimpa As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btnenter As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btnDigital As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btn8 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btn7 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btn9 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btn4 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btn5 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btn6 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
End Class
