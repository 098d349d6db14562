Partial Public Class Frm_Teste
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents txtItens As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents cbSerial As System.Windows.Forms.CheckBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents txtConta As System.Windows.Forms.RichTextBox
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents bt_Arquivo As System.Windows.Forms.Button
    Friend WithEvents txtSerie As System.Windows.Forms.RichTextBox
    Friend WithEvents txtVB As System.Windows.Forms.RichTextBox
    Friend WithEvents txtRetorno As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cbModelo As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_Teste))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.cbModelo = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button30 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.txtRetorno = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button32 = New System.Windows.Forms.Button
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.txtItens = New System.Windows.Forms.TextBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cbSerial = New System.Windows.Forms.CheckBox
        Me.Button26 = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txtConta = New System.Windows.Forms.RichTextBox
        Me.Button31 = New System.Windows.Forms.Button
        Me.bt_Arquivo = New System.Windows.Forms.Button
        Me.txtSerie = New System.Windows.Forms.RichTextBox
        Me.txtVB = New System.Windows.Forms.RichTextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 25)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "COO"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(16, 57)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Serie"
        '
        'cbModelo
        '
        Me.cbModelo.Items.AddRange(New Object() {"AFRAC", "DARUMA345", "DARUMA600", "DARUMA318", "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH R", "MECAF", "SWEDA 1.0"})
        Me.cbModelo.Location = New System.Drawing.Point(48, 16)
        Me.cbModelo.Name = "cbModelo"
        Me.cbModelo.Size = New System.Drawing.Size(224, 21)
        Me.cbModelo.TabIndex = 2
        Me.cbModelo.Text = "DARUMA 345"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button30)
        Me.GroupBox1.Controls.Add(Me.Button24)
        Me.GroupBox1.Controls.Add(Me.Button23)
        Me.GroupBox1.Controls.Add(Me.Button22)
        Me.GroupBox1.Controls.Add(Me.Button21)
        Me.GroupBox1.Controls.Add(Me.Button20)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 64)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 184)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Status e Info"
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.SystemColors.Control
        Me.Button30.Location = New System.Drawing.Point(112, 88)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(80, 23)
        Me.Button30.TabIndex = 7
        Me.Button30.Text = "Aliquotas"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(16, 152)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(80, 23)
        Me.Button24.TabIndex = 6
        Me.Button24.Text = "Check Inicio"
        Me.Button24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(112, 56)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(80, 23)
        Me.Button23.TabIndex = 5
        Me.Button23.Text = "Ligada ?"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(112, 24)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(80, 23)
        Me.Button22.TabIndex = 4
        Me.Button22.Text = "Data Hora"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(16, 120)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(80, 23)
        Me.Button21.TabIndex = 3
        Me.Button21.Text = "Ger Aberto ?"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(16, 88)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(80, 23)
        Me.Button20.TabIndex = 2
        Me.Button20.Text = "CF Aberto ?"
        '
        'txtRetorno
        '
        Me.txtRetorno.Location = New System.Drawing.Point(376, 32)
        Me.txtRetorno.Multiline = True
        Me.txtRetorno.Name = "txtRetorno"
        Me.txtRetorno.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRetorno.Size = New System.Drawing.Size(376, 64)
        Me.txtRetorno.TabIndex = 2
        Me.txtRetorno.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtRetorno)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 456)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(776, 104)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Retorno"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button32)
        Me.GroupBox3.Controls.Add(Me.Button29)
        Me.GroupBox3.Controls.Add(Me.Button28)
        Me.GroupBox3.Controls.Add(Me.Button27)
        Me.GroupBox3.Controls.Add(Me.txtItens)
        Me.GroupBox3.Controls.Add(Me.Button8)
        Me.GroupBox3.Controls.Add(Me.Button7)
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Location = New System.Drawing.Point(272, 64)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(248, 184)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Cupom Fiscal"
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.SystemColors.Control
        Me.Button32.Location = New System.Drawing.Point(104, 56)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(72, 23)
        Me.Button32.TabIndex = 10
        Me.Button32.Text = "Canc. Item"
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.SystemColors.Control
        Me.Button29.Location = New System.Drawing.Point(104, 152)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(72, 23)
        Me.Button29.TabIndex = 9
        Me.Button29.Text = "Suprimento"
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.SystemColors.Control
        Me.Button28.Location = New System.Drawing.Point(104, 120)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(72, 23)
        Me.Button28.TabIndex = 8
        Me.Button28.Text = "Sangria"
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.SystemColors.Control
        Me.Button27.Location = New System.Drawing.Point(104, 88)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(72, 23)
        Me.Button27.TabIndex = 7
        Me.Button27.Text = "Vinculado"
        '
        'txtItens
        '
        Me.txtItens.Location = New System.Drawing.Point(184, 24)
        Me.txtItens.Name = "txtItens"
        Me.txtItens.Size = New System.Drawing.Size(48, 20)
        Me.txtItens.TabIndex = 6
        Me.txtItens.Text = "10"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(104, 24)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(72, 23)
        Me.Button8.TabIndex = 5
        Me.Button8.Text = "Completo"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(16, 152)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(72, 23)
        Me.Button7.TabIndex = 4
        Me.Button7.Text = "Fecha"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(16, 120)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(72, 23)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "Forma Pgto"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(16, 88)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(72, 23)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "Totaliza"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(16, 25)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(72, 23)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "Abre"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(16, 57)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(72, 23)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Item"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button17)
        Me.GroupBox4.Controls.Add(Me.Button16)
        Me.GroupBox4.Controls.Add(Me.Button15)
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.GroupBox4.Controls.Add(Me.Button10)
        Me.GroupBox4.Controls.Add(Me.Button11)
        Me.GroupBox4.Controls.Add(Me.Button12)
        Me.GroupBox4.Controls.Add(Me.Button13)
        Me.GroupBox4.Controls.Add(Me.Button14)
        Me.GroupBox4.Location = New System.Drawing.Point(528, 64)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(248, 184)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Restaurante"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(104, 120)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(72, 23)
        Me.Button17.TabIndex = 9
        Me.Button17.Text = "Cupom"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(104, 88)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(72, 23)
        Me.Button16.TabIndex = 8
        Me.Button16.Text = "Conferencia"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(104, 56)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(72, 23)
        Me.Button15.TabIndex = 7
        Me.Button15.Text = "Vende Mesa"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(184, 24)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(48, 20)
        Me.TextBox2.TabIndex = 6
        Me.TextBox2.Text = "10"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(104, 24)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(72, 23)
        Me.Button9.TabIndex = 5
        Me.Button9.Text = "Completo"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(16, 152)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(72, 23)
        Me.Button10.TabIndex = 4
        Me.Button10.Text = "Fecha"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(16, 120)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(72, 23)
        Me.Button11.TabIndex = 3
        Me.Button11.Text = "Forma Pgto"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(16, 88)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(72, 23)
        Me.Button12.TabIndex = 2
        Me.Button12.Text = "Totaliza"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(16, 25)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(72, 23)
        Me.Button13.TabIndex = 0
        Me.Button13.Text = "Abre Balcao"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(16, 57)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(72, 23)
        Me.Button14.TabIndex = 1
        Me.Button14.Text = "Item"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cbSerial)
        Me.GroupBox5.Controls.Add(Me.Button26)
        Me.GroupBox5.Controls.Add(Me.Button25)
        Me.GroupBox5.Controls.Add(Me.Button18)
        Me.GroupBox5.Controls.Add(Me.Button19)
        Me.GroupBox5.Location = New System.Drawing.Point(280, 256)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(248, 184)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Leituras"
        '
        'cbSerial
        '
        Me.cbSerial.Location = New System.Drawing.Point(16, 88)
        Me.cbSerial.Name = "cbSerial"
        Me.cbSerial.Size = New System.Drawing.Size(64, 24)
        Me.cbSerial.TabIndex = 4
        Me.cbSerial.Text = "Serial"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(16, 145)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(72, 23)
        Me.Button26.TabIndex = 3
        Me.Button26.Text = "Leit. Reducao"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(16, 113)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(72, 23)
        Me.Button25.TabIndex = 2
        Me.Button25.Text = "Leit. Data"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(16, 25)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(72, 23)
        Me.Button18.TabIndex = 0
        Me.Button18.Text = "X"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(16, 57)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(72, 23)
        Me.Button19.TabIndex = 1
        Me.Button19.Text = "Z"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtConta)
        Me.GroupBox6.Controls.Add(Me.Button31)
        Me.GroupBox6.Location = New System.Drawing.Point(24, 256)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(248, 184)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Cupom Nao Fiscal"
        '
        'txtConta
        '
        Me.txtConta.Location = New System.Drawing.Point(24, 56)
        Me.txtConta.Name = "txtConta"
        Me.txtConta.Size = New System.Drawing.Size(208, 48)
        Me.txtConta.TabIndex = 1
        Me.txtConta.Text = "RichTextBox1"
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(16, 25)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(128, 23)
        Me.Button31.TabIndex = 0
        Me.Button31.Text = "Gerencial de 15 Linhas"
        '
        'bt_Arquivo
        '
        Me.bt_Arquivo.Location = New System.Drawing.Point(552, 408)
        Me.bt_Arquivo.Name = "bt_Arquivo"
        Me.bt_Arquivo.Size = New System.Drawing.Size(144, 23)
        Me.bt_Arquivo.TabIndex = 9
        Me.bt_Arquivo.Text = "Gera Arquivo Serie + VB"
        '
        'txtSerie
        '
        Me.txtSerie.Location = New System.Drawing.Point(552, 312)
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(108, 21)
        Me.txtSerie.TabIndex = 10
        Me.txtSerie.Text = "serie"
        '
        'txtVB
        '
        Me.txtVB.Location = New System.Drawing.Point(552, 360)
        Me.txtVB.Name = "txtVB"
        Me.txtVB.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtVB.Size = New System.Drawing.Size(108, 21)
        Me.txtVB.TabIndex = 11
        Me.txtVB.Text = "Venda Bruta"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(296, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(192, 32)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(488, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(192, 40)
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'Frm_Teste
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txtVB)
        Me.Controls.Add(Me.txtSerie)
        Me.Controls.Add(Me.bt_Arquivo)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cbModelo)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Teste"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.Text = "Controle de ECF"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
