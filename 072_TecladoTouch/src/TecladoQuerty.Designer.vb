Imports Controles

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TecladoQuerty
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton
        Me.btnPonto = New DevExpress.XtraEditors.SimpleButton
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton
        Me.btn6 = New DevExpress.XtraEditors.SimpleButton
        Me.btn5 = New DevExpress.XtraEditors.SimpleButton
        Me.btn4 = New DevExpress.XtraEditors.SimpleButton
        Me.btn9 = New DevExpress.XtraEditors.SimpleButton
        Me.btn8 = New DevExpress.XtraEditors.SimpleButton
        Me.btn7 = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnter = New DevExpress.XtraEditors.SimpleButton
        Me.btnLimpa = New DevExpress.XtraEditors.SimpleButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblRetorno = New System.Windows.Forms.Label
        Me.lblOperacao = New System.Windows.Forms.Label
        Me.lblRetorno2 = New System.Windows.Forms.Label
        Me.btnFim = New DevExpress.XtraEditors.SimpleButton
        Me.lblRetorno3 = New System.Windows.Forms.Label
        Me.lblOperacaoPadrao = New System.Windows.Forms.Label
        Me.btnO = New DevExpress.XtraEditors.SimpleButton
        Me.btnI = New DevExpress.XtraEditors.SimpleButton
        Me.btnU = New DevExpress.XtraEditors.SimpleButton
        Me.btnY = New DevExpress.XtraEditors.SimpleButton
        Me.btnT = New DevExpress.XtraEditors.SimpleButton
        Me.btnR = New DevExpress.XtraEditors.SimpleButton
        Me.btnP = New DevExpress.XtraEditors.SimpleButton
        Me.btnE = New DevExpress.XtraEditors.SimpleButton
        Me.btnW = New DevExpress.XtraEditors.SimpleButton
        Me.btnQ = New DevExpress.XtraEditors.SimpleButton
        Me.btnL = New DevExpress.XtraEditors.SimpleButton
        Me.btnK = New DevExpress.XtraEditors.SimpleButton
        Me.btnJ = New DevExpress.XtraEditors.SimpleButton
        Me.btnH = New DevExpress.XtraEditors.SimpleButton
        Me.btnG = New DevExpress.XtraEditors.SimpleButton
        Me.btnF = New DevExpress.XtraEditors.SimpleButton
        Me.btnD = New DevExpress.XtraEditors.SimpleButton
        Me.btnS = New DevExpress.XtraEditors.SimpleButton
        Me.btnA = New DevExpress.XtraEditors.SimpleButton
        Me.btnM = New DevExpress.XtraEditors.SimpleButton
        Me.btnN = New DevExpress.XtraEditors.SimpleButton
        Me.btnB = New DevExpress.XtraEditors.SimpleButton
        Me.btnV = New DevExpress.XtraEditors.SimpleButton
        Me.btnC = New DevExpress.XtraEditors.SimpleButton
        Me.btnX = New DevExpress.XtraEditors.SimpleButton
        Me.btnZ = New DevExpress.XtraEditors.SimpleButton
        Me.btnESPACO = New DevExpress.XtraEditors.SimpleButton
        Me.btnBackSpace = New DevExpress.XtraEditors.SimpleButton
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton
        Me.btArroba = New DevExpress.XtraEditors.SimpleButton
        Me.btUnderline = New DevExpress.XtraEditors.SimpleButton
        Me.btPonto = New DevExpress.XtraEditors.SimpleButton
        Me.btTraco = New DevExpress.XtraEditors.SimpleButton
        Me.btDoisPontos = New DevExpress.XtraEditors.SimpleButton
        Me.btBarraInvertida = New DevExpress.XtraEditors.SimpleButton
        Me.btBarra = New DevExpress.XtraEditors.SimpleButton
        Me.txtDisplay = New Controles.TextoNumerico
        Me.SuspendLayout()
        '
        'btn2
        '
        Me.btn2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn2.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn2.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btn2.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn2.Appearance.Options.UseBackColor = True
        Me.btn2.Appearance.Options.UseBorderColor = True
        Me.btn2.Appearance.Options.UseFont = True
        Me.btn2.Appearance.Options.UseForeColor = True
        Me.btn2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn2.Location = New System.Drawing.Point(69, 80)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(64, 56)
        Me.btn2.TabIndex = 8
        Me.btn2.TabStop = False
        Me.btn2.Text = "2"
        '
        'btn3
        '
        Me.btn3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn3.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn3.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btn3.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn3.Appearance.Options.UseBackColor = True
        Me.btn3.Appearance.Options.UseBorderColor = True
        Me.btn3.Appearance.Options.UseFont = True
        Me.btn3.Appearance.Options.UseForeColor = True
        Me.btn3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn3.Location = New System.Drawing.Point(137, 80)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(64, 56)
        Me.btn3.TabIndex = 9
        Me.btn3.TabStop = False
        Me.btn3.Text = "3"
        '
        'btnPonto
        '
        Me.btnPonto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnPonto.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnPonto.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnPonto.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPonto.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnPonto.Appearance.Options.UseBackColor = True
        Me.btnPonto.Appearance.Options.UseBorderColor = True
        Me.btnPonto.Appearance.Options.UseFont = True
        Me.btnPonto.Appearance.Options.UseForeColor = True
        Me.btnPonto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnPonto.Location = New System.Drawing.Point(618, 261)
        Me.btnPonto.Name = "btnPonto"
        Me.btnPonto.Size = New System.Drawing.Size(64, 56)
        Me.btnPonto.TabIndex = 12
        Me.btnPonto.TabStop = False
        Me.btnPonto.Text = ","
        '
        'btn0
        '
        Me.btn0.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn0.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn0.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btn0.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn0.Appearance.Options.UseBackColor = True
        Me.btn0.Appearance.Options.UseBorderColor = True
        Me.btn0.Appearance.Options.UseFont = True
        Me.btn0.Appearance.Options.UseForeColor = True
        Me.btn0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn0.Location = New System.Drawing.Point(618, 80)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(64, 56)
        Me.btn0.TabIndex = 11
        Me.btn0.TabStop = False
        Me.btn0.Text = "0"
        '
        'btn6
        '
        Me.btn6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn6.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn6.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btn6.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn6.Appearance.Options.UseBackColor = True
        Me.btn6.Appearance.Options.UseBorderColor = True
        Me.btn6.Appearance.Options.UseFont = True
        Me.btn6.Appearance.Options.UseForeColor = True
        Me.btn6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn6.Location = New System.Drawing.Point(341, 80)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(64, 56)
        Me.btn6.TabIndex = 6
        Me.btn6.TabStop = False
        Me.btn6.Text = "6"
        '
        'btn5
        '
        Me.btn5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn5.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn5.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btn5.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn5.Appearance.Options.UseBackColor = True
        Me.btn5.Appearance.Options.UseBorderColor = True
        Me.btn5.Appearance.Options.UseFont = True
        Me.btn5.Appearance.Options.UseForeColor = True
        Me.btn5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn5.Location = New System.Drawing.Point(273, 80)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(64, 56)
        Me.btn5.TabIndex = 5
        Me.btn5.TabStop = False
        Me.btn5.Text = "5"
        '
        'btn4
        '
        Me.btn4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn4.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn4.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btn4.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn4.Appearance.Options.UseBackColor = True
        Me.btn4.Appearance.Options.UseBorderColor = True
        Me.btn4.Appearance.Options.UseFont = True
        Me.btn4.Appearance.Options.UseForeColor = True
        Me.btn4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn4.Location = New System.Drawing.Point(205, 80)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(64, 56)
        Me.btn4.TabIndex = 4
        Me.btn4.TabStop = False
        Me.btn4.Text = "4"
        '
        'btn9
        '
        Me.btn9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn9.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn9.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btn9.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn9.Appearance.Options.UseBackColor = True
        Me.btn9.Appearance.Options.UseBorderColor = True
        Me.btn9.Appearance.Options.UseFont = True
        Me.btn9.Appearance.Options.UseForeColor = True
        Me.btn9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn9.Location = New System.Drawing.Point(548, 80)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(64, 56)
        Me.btn9.TabIndex = 3
        Me.btn9.TabStop = False
        Me.btn9.Text = "9"
        '
        'btn8
        '
        Me.btn8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn8.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn8.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btn8.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn8.Appearance.Options.UseBackColor = True
        Me.btn8.Appearance.Options.UseBorderColor = True
        Me.btn8.Appearance.Options.UseFont = True
        Me.btn8.Appearance.Options.UseForeColor = True
        Me.btn8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn8.Location = New System.Drawing.Point(478, 80)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(64, 56)
        Me.btn8.TabIndex = 2
        Me.btn8.TabStop = False
        Me.btn8.Text = "8"
        '
        'btn7
        '
        Me.btn7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn7.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn7.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btn7.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
        Me.btn7.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn7.Appearance.Options.UseBackColor = True
        Me.btn7.Appearance.Options.UseBorderColor = True
        Me.btn7.Appearance.Options.UseFont = True
        Me.btn7.Appearance.Options.UseForeColor = True
        Me.btn7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn7.Location = New System.Drawing.Point(409, 80)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(64, 56)
        Me.btn7.TabIndex = 1
        Me.btn7.TabStop = False
        Me.btn7.Text = "7"
        '
        'btnEnter
        '
        Me.btnEnter.Appearance.BackColor = System.Drawing.Color.ForestGreen
        Me.btnEnter.Appearance.BackColor2 = System.Drawing.Color.LightGreen
        Me.btnEnter.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnEnter.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnEnter.Appearance.Options.UseBackColor = True
        Me.btnEnter.Appearance.Options.UseBorderColor = True
        Me.btnEnter.Appearance.Options.UseFont = True
        Me.btnEnter.Appearance.Options.UseForeColor = True
        Me.btnEnter.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnEnter.Location = New System.Drawing.Point(686, 261)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(64, 116)
        Me.btnEnter.TabIndex = 13
        Me.btnEnter.Tag = ""
        Me.btnEnter.Text = "E" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "n" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "t" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "r"
        '
        'btnLimpa
        '
        Me.btnLimpa.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLimpa.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        Me.btnLimpa.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnLimpa.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimpa.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnLimpa.Appearance.Options.UseBackColor = True
        Me.btnLimpa.Appearance.Options.UseBorderColor = True
        Me.btnLimpa.Appearance.Options.UseFont = True
        Me.btnLimpa.Appearance.Options.UseForeColor = True
        Me.btnLimpa.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnLimpa.Location = New System.Drawing.Point(686, 200)
        Me.btnLimpa.Name = "btnLimpa"
        Me.btnLimpa.Size = New System.Drawing.Size(64, 56)
        Me.btnLimpa.TabIndex = 10
        Me.btnLimpa.Text = "Limpa"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'lblRetorno
        '
        Me.lblRetorno.Location = New System.Drawing.Point(104, 5)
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
        Me.lblOperacao.Location = New System.Drawing.Point(3, -1)
        Me.lblOperacao.Name = "lblOperacao"
        Me.lblOperacao.Size = New System.Drawing.Size(101, 22)
        Me.lblOperacao.TabIndex = 189
        Me.lblOperacao.Text = "Operação"
        Me.lblOperacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRetorno2
        '
        Me.lblRetorno2.Location = New System.Drawing.Point(160, 5)
        Me.lblRetorno2.Name = "lblRetorno2"
        Me.lblRetorno2.Size = New System.Drawing.Size(64, 16)
        Me.lblRetorno2.TabIndex = 190
        Me.lblRetorno2.Text = "lblRetorno2"
        Me.lblRetorno2.Visible = False
        '
        'btnFim
        '
        Me.btnFim.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnFim.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnFim.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnFim.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFim.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFim.Appearance.Options.UseBackColor = True
        Me.btnFim.Appearance.Options.UseBorderColor = True
        Me.btnFim.Appearance.Options.UseFont = True
        Me.btnFim.Appearance.Options.UseForeColor = True
        Me.btnFim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFim.Location = New System.Drawing.Point(686, 80)
        Me.btnFim.Name = "btnFim"
        Me.btnFim.Size = New System.Drawing.Size(64, 56)
        Me.btnFim.TabIndex = 14
        Me.btnFim.Text = "Fim"
        '
        'lblRetorno3
        '
        Me.lblRetorno3.Location = New System.Drawing.Point(224, 5)
        Me.lblRetorno3.Name = "lblRetorno3"
        Me.lblRetorno3.Size = New System.Drawing.Size(64, 16)
        Me.lblRetorno3.TabIndex = 191
        Me.lblRetorno3.Text = "lblRetorno3"
        Me.lblRetorno3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRetorno3.Visible = False
        '
        'lblOperacaoPadrao
        '
        Me.lblOperacaoPadrao.Location = New System.Drawing.Point(296, 5)
        Me.lblOperacaoPadrao.Name = "lblOperacaoPadrao"
        Me.lblOperacaoPadrao.Size = New System.Drawing.Size(112, 16)
        Me.lblOperacaoPadrao.TabIndex = 192
        Me.lblOperacaoPadrao.Text = "lblOperacaoPadrao"
        Me.lblOperacaoPadrao.Visible = False
        '
        'btnO
        '
        Me.btnO.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnO.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnO.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnO.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnO.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnO.Appearance.Options.UseBackColor = True
        Me.btnO.Appearance.Options.UseBorderColor = True
        Me.btnO.Appearance.Options.UseFont = True
        Me.btnO.Appearance.Options.UseForeColor = True
        Me.btnO.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnO.Location = New System.Drawing.Point(548, 140)
        Me.btnO.Name = "btnO"
        Me.btnO.Size = New System.Drawing.Size(64, 56)
        Me.btnO.TabIndex = 195
        Me.btnO.TabStop = False
        Me.btnO.Text = "O"
        '
        'btnI
        '
        Me.btnI.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnI.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnI.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnI.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnI.Appearance.Options.UseBackColor = True
        Me.btnI.Appearance.Options.UseBorderColor = True
        Me.btnI.Appearance.Options.UseFont = True
        Me.btnI.Appearance.Options.UseForeColor = True
        Me.btnI.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnI.Location = New System.Drawing.Point(478, 140)
        Me.btnI.Name = "btnI"
        Me.btnI.Size = New System.Drawing.Size(64, 56)
        Me.btnI.TabIndex = 194
        Me.btnI.TabStop = False
        Me.btnI.Text = "I"
        '
        'btnU
        '
        Me.btnU.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnU.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnU.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnU.Appearance.Options.UseBackColor = True
        Me.btnU.Appearance.Options.UseBorderColor = True
        Me.btnU.Appearance.Options.UseFont = True
        Me.btnU.Appearance.Options.UseForeColor = True
        Me.btnU.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnU.Location = New System.Drawing.Point(409, 140)
        Me.btnU.Name = "btnU"
        Me.btnU.Size = New System.Drawing.Size(64, 56)
        Me.btnU.TabIndex = 193
        Me.btnU.TabStop = False
        Me.btnU.Text = "U"
        '
        'btnY
        '
        Me.btnY.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnY.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnY.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnY.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnY.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnY.Appearance.Options.UseBackColor = True
        Me.btnY.Appearance.Options.UseBorderColor = True
        Me.btnY.Appearance.Options.UseFont = True
        Me.btnY.Appearance.Options.UseForeColor = True
        Me.btnY.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnY.Location = New System.Drawing.Point(341, 140)
        Me.btnY.Name = "btnY"
        Me.btnY.Size = New System.Drawing.Size(64, 56)
        Me.btnY.TabIndex = 198
        Me.btnY.TabStop = False
        Me.btnY.Text = "Y"
        '
        'btnT
        '
        Me.btnT.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnT.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnT.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnT.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnT.Appearance.Options.UseBackColor = True
        Me.btnT.Appearance.Options.UseBorderColor = True
        Me.btnT.Appearance.Options.UseFont = True
        Me.btnT.Appearance.Options.UseForeColor = True
        Me.btnT.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnT.Location = New System.Drawing.Point(273, 140)
        Me.btnT.Name = "btnT"
        Me.btnT.Size = New System.Drawing.Size(64, 56)
        Me.btnT.TabIndex = 197
        Me.btnT.TabStop = False
        Me.btnT.Text = "T"
        '
        'btnR
        '
        Me.btnR.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnR.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnR.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnR.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnR.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnR.Appearance.Options.UseBackColor = True
        Me.btnR.Appearance.Options.UseBorderColor = True
        Me.btnR.Appearance.Options.UseFont = True
        Me.btnR.Appearance.Options.UseForeColor = True
        Me.btnR.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnR.Location = New System.Drawing.Point(205, 140)
        Me.btnR.Name = "btnR"
        Me.btnR.Size = New System.Drawing.Size(64, 56)
        Me.btnR.TabIndex = 196
        Me.btnR.TabStop = False
        Me.btnR.Text = "R"
        '
        'btnP
        '
        Me.btnP.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnP.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnP.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnP.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnP.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnP.Appearance.Options.UseBackColor = True
        Me.btnP.Appearance.Options.UseBorderColor = True
        Me.btnP.Appearance.Options.UseFont = True
        Me.btnP.Appearance.Options.UseForeColor = True
        Me.btnP.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnP.Location = New System.Drawing.Point(618, 140)
        Me.btnP.Name = "btnP"
        Me.btnP.Size = New System.Drawing.Size(64, 56)
        Me.btnP.TabIndex = 202
        Me.btnP.TabStop = False
        Me.btnP.Text = "P"
        '
        'btnE
        '
        Me.btnE.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnE.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnE.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnE.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnE.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnE.Appearance.Options.UseBackColor = True
        Me.btnE.Appearance.Options.UseBorderColor = True
        Me.btnE.Appearance.Options.UseFont = True
        Me.btnE.Appearance.Options.UseForeColor = True
        Me.btnE.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnE.Location = New System.Drawing.Point(137, 140)
        Me.btnE.Name = "btnE"
        Me.btnE.Size = New System.Drawing.Size(64, 56)
        Me.btnE.TabIndex = 201
        Me.btnE.TabStop = False
        Me.btnE.Text = "E"
        '
        'btnW
        '
        Me.btnW.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnW.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnW.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnW.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnW.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnW.Appearance.Options.UseBackColor = True
        Me.btnW.Appearance.Options.UseBorderColor = True
        Me.btnW.Appearance.Options.UseFont = True
        Me.btnW.Appearance.Options.UseForeColor = True
        Me.btnW.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnW.Location = New System.Drawing.Point(69, 140)
        Me.btnW.Name = "btnW"
        Me.btnW.Size = New System.Drawing.Size(64, 56)
        Me.btnW.TabIndex = 200
        Me.btnW.TabStop = False
        Me.btnW.Text = "W"
        '
        'btnQ
        '
        Me.btnQ.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnQ.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnQ.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnQ.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQ.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnQ.Appearance.Options.UseBackColor = True
        Me.btnQ.Appearance.Options.UseBorderColor = True
        Me.btnQ.Appearance.Options.UseFont = True
        Me.btnQ.Appearance.Options.UseForeColor = True
        Me.btnQ.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnQ.Location = New System.Drawing.Point(1, 140)
        Me.btnQ.Name = "btnQ"
        Me.btnQ.Size = New System.Drawing.Size(64, 56)
        Me.btnQ.TabIndex = 199
        Me.btnQ.TabStop = False
        Me.btnQ.Text = "Q"
        '
        'btnL
        '
        Me.btnL.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnL.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnL.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnL.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnL.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnL.Appearance.Options.UseBackColor = True
        Me.btnL.Appearance.Options.UseBorderColor = True
        Me.btnL.Appearance.Options.UseFont = True
        Me.btnL.Appearance.Options.UseForeColor = True
        Me.btnL.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnL.Location = New System.Drawing.Point(548, 200)
        Me.btnL.Name = "btnL"
        Me.btnL.Size = New System.Drawing.Size(64, 56)
        Me.btnL.TabIndex = 205
        Me.btnL.TabStop = False
        Me.btnL.Text = "L"
        '
        'btnK
        '
        Me.btnK.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnK.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnK.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnK.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnK.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnK.Appearance.Options.UseBackColor = True
        Me.btnK.Appearance.Options.UseBorderColor = True
        Me.btnK.Appearance.Options.UseFont = True
        Me.btnK.Appearance.Options.UseForeColor = True
        Me.btnK.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnK.Location = New System.Drawing.Point(478, 200)
        Me.btnK.Name = "btnK"
        Me.btnK.Size = New System.Drawing.Size(64, 56)
        Me.btnK.TabIndex = 204
        Me.btnK.TabStop = False
        Me.btnK.Text = "K"
        '
        'btnJ
        '
        Me.btnJ.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnJ.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnJ.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnJ.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJ.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnJ.Appearance.Options.UseBackColor = True
        Me.btnJ.Appearance.Options.UseBorderColor = True
        Me.btnJ.Appearance.Options.UseFont = True
        Me.btnJ.Appearance.Options.UseForeColor = True
        Me.btnJ.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnJ.Location = New System.Drawing.Point(409, 200)
        Me.btnJ.Name = "btnJ"
        Me.btnJ.Size = New System.Drawing.Size(64, 56)
        Me.btnJ.TabIndex = 203
        Me.btnJ.TabStop = False
        Me.btnJ.Text = "J"
        '
        'btnH
        '
        Me.btnH.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnH.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnH.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnH.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnH.Appearance.Options.UseBackColor = True
        Me.btnH.Appearance.Options.UseBorderColor = True
        Me.btnH.Appearance.Options.UseFont = True
        Me.btnH.Appearance.Options.UseForeColor = True
        Me.btnH.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnH.Location = New System.Drawing.Point(341, 200)
        Me.btnH.Name = "btnH"
        Me.btnH.Size = New System.Drawing.Size(64, 56)
        Me.btnH.TabIndex = 208
        Me.btnH.TabStop = False
        Me.btnH.Text = "H"
        '
        'btnG
        '
        Me.btnG.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnG.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnG.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnG.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnG.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnG.Appearance.Options.UseBackColor = True
        Me.btnG.Appearance.Options.UseBorderColor = True
        Me.btnG.Appearance.Options.UseFont = True
        Me.btnG.Appearance.Options.UseForeColor = True
        Me.btnG.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnG.Location = New System.Drawing.Point(273, 200)
        Me.btnG.Name = "btnG"
        Me.btnG.Size = New System.Drawing.Size(64, 56)
        Me.btnG.TabIndex = 207
        Me.btnG.TabStop = False
        Me.btnG.Text = "G"
        '
        'btnF
        '
        Me.btnF.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnF.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnF.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnF.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnF.Appearance.Options.UseBackColor = True
        Me.btnF.Appearance.Options.UseBorderColor = True
        Me.btnF.Appearance.Options.UseFont = True
        Me.btnF.Appearance.Options.UseForeColor = True
        Me.btnF.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnF.Location = New System.Drawing.Point(205, 200)
        Me.btnF.Name = "btnF"
        Me.btnF.Size = New System.Drawing.Size(64, 56)
        Me.btnF.TabIndex = 206
        Me.btnF.TabStop = False
        Me.btnF.Text = "F"
        '
        'btnD
        '
        Me.btnD.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnD.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnD.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnD.Appearance.Options.UseBackColor = True
        Me.btnD.Appearance.Options.UseBorderColor = True
        Me.btnD.Appearance.Options.UseFont = True
        Me.btnD.Appearance.Options.UseForeColor = True
        Me.btnD.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnD.Location = New System.Drawing.Point(137, 200)
        Me.btnD.Name = "btnD"
        Me.btnD.Size = New System.Drawing.Size(64, 56)
        Me.btnD.TabIndex = 211
        Me.btnD.TabStop = False
        Me.btnD.Text = "D"
        '
        'btnS
        '
        Me.btnS.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnS.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnS.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnS.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnS.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnS.Appearance.Options.UseBackColor = True
        Me.btnS.Appearance.Options.UseBorderColor = True
        Me.btnS.Appearance.Options.UseFont = True
        Me.btnS.Appearance.Options.UseForeColor = True
        Me.btnS.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnS.Location = New System.Drawing.Point(69, 200)
        Me.btnS.Name = "btnS"
        Me.btnS.Size = New System.Drawing.Size(64, 56)
        Me.btnS.TabIndex = 210
        Me.btnS.TabStop = False
        Me.btnS.Text = "S"
        '
        'btnA
        '
        Me.btnA.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnA.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnA.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnA.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnA.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnA.Appearance.Options.UseBackColor = True
        Me.btnA.Appearance.Options.UseBorderColor = True
        Me.btnA.Appearance.Options.UseFont = True
        Me.btnA.Appearance.Options.UseForeColor = True
        Me.btnA.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnA.Location = New System.Drawing.Point(1, 200)
        Me.btnA.Name = "btnA"
        Me.btnA.Size = New System.Drawing.Size(64, 56)
        Me.btnA.TabIndex = 209
        Me.btnA.TabStop = False
        Me.btnA.Text = "A"
        '
        'btnM
        '
        Me.btnM.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnM.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnM.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnM.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnM.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnM.Appearance.Options.UseBackColor = True
        Me.btnM.Appearance.Options.UseBorderColor = True
        Me.btnM.Appearance.Options.UseFont = True
        Me.btnM.Appearance.Options.UseForeColor = True
        Me.btnM.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnM.Location = New System.Drawing.Point(409, 261)
        Me.btnM.Name = "btnM"
        Me.btnM.Size = New System.Drawing.Size(64, 56)
        Me.btnM.TabIndex = 213
        Me.btnM.TabStop = False
        Me.btnM.Text = "M"
        '
        'btnN
        '
        Me.btnN.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnN.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnN.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnN.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnN.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnN.Appearance.Options.UseBackColor = True
        Me.btnN.Appearance.Options.UseBorderColor = True
        Me.btnN.Appearance.Options.UseFont = True
        Me.btnN.Appearance.Options.UseForeColor = True
        Me.btnN.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnN.Location = New System.Drawing.Point(341, 261)
        Me.btnN.Name = "btnN"
        Me.btnN.Size = New System.Drawing.Size(64, 56)
        Me.btnN.TabIndex = 218
        Me.btnN.TabStop = False
        Me.btnN.Text = "N"
        '
        'btnB
        '
        Me.btnB.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnB.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnB.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnB.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnB.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnB.Appearance.Options.UseBackColor = True
        Me.btnB.Appearance.Options.UseBorderColor = True
        Me.btnB.Appearance.Options.UseFont = True
        Me.btnB.Appearance.Options.UseForeColor = True
        Me.btnB.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnB.Location = New System.Drawing.Point(273, 261)
        Me.btnB.Name = "btnB"
        Me.btnB.Size = New System.Drawing.Size(64, 56)
        Me.btnB.TabIndex = 217
        Me.btnB.TabStop = False
        Me.btnB.Text = "B"
        '
        'btnV
        '
        Me.btnV.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnV.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnV.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnV.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnV.Appearance.Options.UseBackColor = True
        Me.btnV.Appearance.Options.UseBorderColor = True
        Me.btnV.Appearance.Options.UseFont = True
        Me.btnV.Appearance.Options.UseForeColor = True
        Me.btnV.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnV.Location = New System.Drawing.Point(205, 261)
        Me.btnV.Name = "btnV"
        Me.btnV.Size = New System.Drawing.Size(64, 56)
        Me.btnV.TabIndex = 216
        Me.btnV.TabStop = False
        Me.btnV.Text = "V"
        '
        'btnC
        '
        Me.btnC.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnC.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnC.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnC.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnC.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnC.Appearance.Options.UseBackColor = True
        Me.btnC.Appearance.Options.UseBorderColor = True
        Me.btnC.Appearance.Options.UseFont = True
        Me.btnC.Appearance.Options.UseForeColor = True
        Me.btnC.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnC.Location = New System.Drawing.Point(137, 261)
        Me.btnC.Name = "btnC"
        Me.btnC.Size = New System.Drawing.Size(64, 56)
        Me.btnC.TabIndex = 221
        Me.btnC.TabStop = False
        Me.btnC.Text = "C"
        '
        'btnX
        '
        Me.btnX.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnX.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnX.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnX.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnX.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnX.Appearance.Options.UseBackColor = True
        Me.btnX.Appearance.Options.UseBorderColor = True
        Me.btnX.Appearance.Options.UseFont = True
        Me.btnX.Appearance.Options.UseForeColor = True
        Me.btnX.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnX.Location = New System.Drawing.Point(69, 261)
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(64, 56)
        Me.btnX.TabIndex = 220
        Me.btnX.TabStop = False
        Me.btnX.Text = "X"
        '
        'btnZ
        '
        Me.btnZ.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnZ.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnZ.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnZ.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZ.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnZ.Appearance.Options.UseBackColor = True
        Me.btnZ.Appearance.Options.UseBorderColor = True
        Me.btnZ.Appearance.Options.UseFont = True
        Me.btnZ.Appearance.Options.UseForeColor = True
        Me.btnZ.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnZ.Location = New System.Drawing.Point(1, 261)
        Me.btnZ.Name = "btnZ"
        Me.btnZ.Size = New System.Drawing.Size(64, 56)
        Me.btnZ.TabIndex = 219
        Me.btnZ.TabStop = False
        Me.btnZ.Text = "Z"
        '
        'btnESPACO
        '
        Me.btnESPACO.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnESPACO.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnESPACO.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnESPACO.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnESPACO.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnESPACO.Appearance.Options.UseBackColor = True
        Me.btnESPACO.Appearance.Options.UseBorderColor = True
        Me.btnESPACO.Appearance.Options.UseFont = True
        Me.btnESPACO.Appearance.Options.UseForeColor = True
        Me.btnESPACO.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnESPACO.Location = New System.Drawing.Point(137, 321)
        Me.btnESPACO.Name = "btnESPACO"
        Me.btnESPACO.Size = New System.Drawing.Size(405, 56)
        Me.btnESPACO.TabIndex = 222
        Me.btnESPACO.TabStop = False
        Me.btnESPACO.Text = " "
        '
        'btnBackSpace
        '
        Me.btnBackSpace.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnBackSpace.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnBackSpace.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btnBackSpace.Appearance.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackSpace.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnBackSpace.Appearance.Options.UseBackColor = True
        Me.btnBackSpace.Appearance.Options.UseBorderColor = True
        Me.btnBackSpace.Appearance.Options.UseFont = True
        Me.btnBackSpace.Appearance.Options.UseForeColor = True
        Me.btnBackSpace.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnBackSpace.Location = New System.Drawing.Point(686, 140)
        Me.btnBackSpace.Name = "btnBackSpace"
        Me.btnBackSpace.Size = New System.Drawing.Size(64, 56)
        Me.btnBackSpace.TabIndex = 224
        Me.btnBackSpace.TabStop = False
        Me.btnBackSpace.Text = "Back " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Space" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btn1
        '
        Me.btn1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn1.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn1.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btn1.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn1.Appearance.Options.UseBackColor = True
        Me.btn1.Appearance.Options.UseBorderColor = True
        Me.btn1.Appearance.Options.UseFont = True
        Me.btn1.Appearance.Options.UseForeColor = True
        Me.btn1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn1.Location = New System.Drawing.Point(1, 80)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(64, 56)
        Me.btn1.TabIndex = 225
        Me.btn1.TabStop = False
        Me.btn1.Text = "1"
        '
        'btArroba
        '
        Me.btArroba.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btArroba.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btArroba.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btArroba.Appearance.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btArroba.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btArroba.Appearance.Options.UseBackColor = True
        Me.btArroba.Appearance.Options.UseBorderColor = True
        Me.btArroba.Appearance.Options.UseFont = True
        Me.btArroba.Appearance.Options.UseForeColor = True
        Me.btArroba.Appearance.Options.UseTextOptions = True
        Me.btArroba.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btArroba.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btArroba.Location = New System.Drawing.Point(478, 261)
        Me.btArroba.Name = "btArroba"
        Me.btArroba.Size = New System.Drawing.Size(64, 56)
        Me.btArroba.TabIndex = 229
        Me.btArroba.TabStop = False
        Me.btArroba.Text = "@"
        '
        'btUnderline
        '
        Me.btUnderline.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btUnderline.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btUnderline.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btUnderline.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btUnderline.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btUnderline.Appearance.Options.UseBackColor = True
        Me.btUnderline.Appearance.Options.UseBorderColor = True
        Me.btUnderline.Appearance.Options.UseFont = True
        Me.btUnderline.Appearance.Options.UseForeColor = True
        Me.btUnderline.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btUnderline.Location = New System.Drawing.Point(69, 321)
        Me.btUnderline.Name = "btUnderline"
        Me.btUnderline.Size = New System.Drawing.Size(64, 56)
        Me.btUnderline.TabIndex = 228
        Me.btUnderline.TabStop = False
        Me.btUnderline.Text = "_"
        '
        'btPonto
        '
        Me.btPonto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btPonto.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btPonto.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btPonto.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btPonto.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btPonto.Appearance.Options.UseBackColor = True
        Me.btPonto.Appearance.Options.UseBorderColor = True
        Me.btPonto.Appearance.Options.UseFont = True
        Me.btPonto.Appearance.Options.UseForeColor = True
        Me.btPonto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btPonto.Location = New System.Drawing.Point(548, 261)
        Me.btPonto.Name = "btPonto"
        Me.btPonto.Size = New System.Drawing.Size(64, 56)
        Me.btPonto.TabIndex = 227
        Me.btPonto.TabStop = False
        Me.btPonto.Text = "."
        '
        'btTraco
        '
        Me.btTraco.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btTraco.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btTraco.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btTraco.Appearance.Font = New System.Drawing.Font("Arial", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTraco.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btTraco.Appearance.Options.UseBackColor = True
        Me.btTraco.Appearance.Options.UseBorderColor = True
        Me.btTraco.Appearance.Options.UseFont = True
        Me.btTraco.Appearance.Options.UseForeColor = True
        Me.btTraco.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btTraco.Location = New System.Drawing.Point(1, 321)
        Me.btTraco.Name = "btTraco"
        Me.btTraco.Size = New System.Drawing.Size(64, 56)
        Me.btTraco.TabIndex = 226
        Me.btTraco.TabStop = False
        Me.btTraco.Text = "-"
        '
        'btDoisPontos
        '
        Me.btDoisPontos.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btDoisPontos.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btDoisPontos.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btDoisPontos.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDoisPontos.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btDoisPontos.Appearance.Options.UseBackColor = True
        Me.btDoisPontos.Appearance.Options.UseBorderColor = True
        Me.btDoisPontos.Appearance.Options.UseFont = True
        Me.btDoisPontos.Appearance.Options.UseForeColor = True
        Me.btDoisPontos.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btDoisPontos.Location = New System.Drawing.Point(618, 199)
        Me.btDoisPontos.Name = "btDoisPontos"
        Me.btDoisPontos.Size = New System.Drawing.Size(64, 56)
        Me.btDoisPontos.TabIndex = 230
        Me.btDoisPontos.TabStop = False
        Me.btDoisPontos.Text = ":"
        '
        'btBarraInvertida
        '
        Me.btBarraInvertida.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btBarraInvertida.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btBarraInvertida.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btBarraInvertida.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBarraInvertida.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btBarraInvertida.Appearance.Options.UseBackColor = True
        Me.btBarraInvertida.Appearance.Options.UseBorderColor = True
        Me.btBarraInvertida.Appearance.Options.UseFont = True
        Me.btBarraInvertida.Appearance.Options.UseForeColor = True
        Me.btBarraInvertida.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btBarraInvertida.Location = New System.Drawing.Point(548, 321)
        Me.btBarraInvertida.Name = "btBarraInvertida"
        Me.btBarraInvertida.Size = New System.Drawing.Size(64, 56)
        Me.btBarraInvertida.TabIndex = 231
        Me.btBarraInvertida.TabStop = False
        Me.btBarraInvertida.Text = "\"
        '
        'btBarra
        '
        Me.btBarra.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btBarra.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btBarra.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.btBarra.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBarra.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btBarra.Appearance.Options.UseBackColor = True
        Me.btBarra.Appearance.Options.UseBorderColor = True
        Me.btBarra.Appearance.Options.UseFont = True
        Me.btBarra.Appearance.Options.UseForeColor = True
        Me.btBarra.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btBarra.Location = New System.Drawing.Point(618, 321)
        Me.btBarra.Name = "btBarra"
        Me.btBarra.Size = New System.Drawing.Size(64, 56)
        Me.btBarra.TabIndex = 232
        Me.btBarra.TabStop = False
        Me.btBarra.Text = "/"
        '
        'txtDisplay
        '
        Me.txtDisplay.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDisplay.BackColor = System.Drawing.Color.White
        Me.txtDisplay.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Sombreado
        Me.txtDisplay.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDisplay.Foco = Controles.TextoNumerico.TipoGotFocus.CorDeFundo
        Me.txtDisplay.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisplay.ForeColor = System.Drawing.Color.Navy
        Me.txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtDisplay.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.ArialNarrow
        Me.txtDisplay.Location = New System.Drawing.Point(1, 29)
        Me.txtDisplay.MaxLength = 8
        Me.txtDisplay.MostrarMensagem = True
        Me.txtDisplay.Name = "txtDisplay"
        Me.txtDisplay.Size = New System.Drawing.Size(749, 47)
        Me.txtDisplay.TabIndex = 0
        Me.txtDisplay.TabStop = False
        '
        'TecladoQuerty
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Controls.Add(Me.btBarra)
        Me.Controls.Add(Me.btBarraInvertida)
        Me.Controls.Add(Me.btDoisPontos)
        Me.Controls.Add(Me.btArroba)
        Me.Controls.Add(Me.btUnderline)
        Me.Controls.Add(Me.btPonto)
        Me.Controls.Add(Me.btTraco)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btnBackSpace)
        Me.Controls.Add(Me.btnESPACO)
        Me.Controls.Add(Me.btnM)
        Me.Controls.Add(Me.btnN)
        Me.Controls.Add(Me.btnB)
        Me.Controls.Add(Me.btnV)
        Me.Controls.Add(Me.btnC)
        Me.Controls.Add(Me.btnX)
        Me.Controls.Add(Me.btnZ)
        Me.Controls.Add(Me.btnL)
        Me.Controls.Add(Me.btnK)
        Me.Controls.Add(Me.btnJ)
        Me.Controls.Add(Me.btnH)
        Me.Controls.Add(Me.btnG)
        Me.Controls.Add(Me.btnF)
        Me.Controls.Add(Me.btnD)
        Me.Controls.Add(Me.btnS)
        Me.Controls.Add(Me.btnA)
        Me.Controls.Add(Me.btnO)
        Me.Controls.Add(Me.btnI)
        Me.Controls.Add(Me.btnU)
        Me.Controls.Add(Me.btnY)
        Me.Controls.Add(Me.btnT)
        Me.Controls.Add(Me.btnR)
        Me.Controls.Add(Me.btnP)
        Me.Controls.Add(Me.btnE)
        Me.Controls.Add(Me.btnW)
        Me.Controls.Add(Me.btnQ)
        Me.Controls.Add(Me.lblOperacaoPadrao)
        Me.Controls.Add(Me.lblRetorno3)
        Me.Controls.Add(Me.btnFim)
        Me.Controls.Add(Me.lblRetorno2)
        Me.Controls.Add(Me.lblOperacao)
        Me.Controls.Add(Me.lblRetorno)
        Me.Controls.Add(Me.btnLimpa)
        Me.Controls.Add(Me.btnEnter)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btnPonto)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.txtDisplay)
        Me.Name = "TecladoQuerty"
        Me.Size = New System.Drawing.Size(751, 380)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPonto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn7 As DevExpress.XtraEditors.SimpleButton
    Public WithEvents txtDisplay As Controles.TextoNumerico
    Friend WithEvents btnEnter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLimpa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblRetorno As System.Windows.Forms.Label
    Friend WithEvents lblOperacao As System.Windows.Forms.Label
    Friend WithEvents lblRetorno2 As System.Windows.Forms.Label
    Friend WithEvents btnFim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRetorno3 As System.Windows.Forms.Label
    Friend WithEvents lblOperacaoPadrao As System.Windows.Forms.Label
    Friend WithEvents btnO As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnU As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnY As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnT As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnR As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnP As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnW As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnL As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnJ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnH As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnG As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnF As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnD As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnS As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnM As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnN As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnB As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnV As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnC As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnX As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnZ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnESPACO As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btArroba As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btUnderline As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btPonto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btTraco As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btDoisPontos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btBarraInvertida As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btBarra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBackSpace As DevExpress.XtraEditors.SimpleButton

End Class
