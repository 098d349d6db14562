Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Divide_Assinada))
        '
        'txtPermitido6
        '
        Me.txtPermitido6.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido6.TabIndex = 35
        Me.txtPermitido6.TabStop = False
        Me.txtPermitido6.Text = "Sem Limite"
        Me.txtPermitido6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido6.Visible = False
        '
        'txtPermitido5
        '
        Me.txtPermitido5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPermitido5.BackColor = System.Drawing.Color.White
        Me.txtPermitido5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtPermitido5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPermitido5.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtPermitido5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido5.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtPermitido5.Location = New System.Drawing.Point(576, 210)
        Me.txtPermitido5.MaxLength = 50
        Me.txtPermitido5.Name = "txtPermitido5"
        Me.txtPermitido5.ReadOnly = True
        Me.txtPermitido5.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido5.TabIndex = 29
        Me.txtPermitido5.TabStop = False
        Me.txtPermitido5.Text = "Sem Limite"
        Me.txtPermitido5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido5.Visible = False
        '
        'txtPermitido4
        '
        Me.txtPermitido4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPermitido4.BackColor = System.Drawing.Color.White
        Me.txtPermitido4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtPermitido4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPermitido4.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtPermitido4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido4.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtPermitido4.Location = New System.Drawing.Point(576, 178)
        Me.txtPermitido4.MaxLength = 50
        Me.txtPermitido4.Name = "txtPermitido4"
        Me.txtPermitido4.ReadOnly = True
        Me.txtPermitido4.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido4.TabIndex = 23
        Me.txtPermitido4.TabStop = False
        Me.txtPermitido4.Text = "Sem Limite"
        Me.txtPermitido4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido4.Visible = False
        '
        'txtPermitido3
        '
        Me.txtPermitido3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPermitido3.BackColor = System.Drawing.Color.White
        Me.txtPermitido3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtPermitido3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPermitido3.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtPermitido3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido3.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtPermitido3.Location = New System.Drawing.Point(576, 146)
        Me.txtPermitido3.MaxLength = 50
        Me.txtPermitido3.Name = "txtPermitido3"
        Me.txtPermitido3.ReadOnly = True
        Me.txtPermitido3.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido3.TabIndex = 17
        Me.txtPermitido3.TabStop = False
        Me.txtPermitido3.Text = "Sem Limite"
        Me.txtPermitido3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido3.Visible = False
        '
        'txtPermitido2
        '
        Me.txtPermitido2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPermitido2.BackColor = System.Drawing.Color.White
        Me.txtPermitido2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtPermitido2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPermitido2.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtPermitido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido2.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtPermitido2.Location = New System.Drawing.Point(576, 114)
        Me.txtPermitido2.MaxLength = 50
        Me.txtPermitido2.Name = "txtPermitido2"
        Me.txtPermitido2.ReadOnly = True
        Me.txtPermitido2.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido2.TabIndex = 11
        Me.txtPermitido2.TabStop = False
        Me.txtPermitido2.Text = "Sem Limite"
        Me.txtPermitido2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido2.Visible = False
        '
        'txtPermitido1
        '
        Me.txtPermitido1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPermitido1.BackColor = System.Drawing.Color.White
        Me.txtPermitido1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtPermitido1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPermitido1.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtPermitido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido1.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtPermitido1.Location = New System.Drawing.Point(576, 82)
        Me.txtPermitido1.MaxLength = 50
        Me.txtPermitido1.Name = "txtPermitido1"
        Me.txtPermitido1.ReadOnly = True
        Me.txtPermitido1.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido1.TabIndex = 5
        Me.txtPermitido1.TabStop = False
        Me.txtPermitido1.Text = "Sem Limite"
        Me.txtPermitido1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLimite12
        '
        Me.txtLimite12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite12.BackColor = System.Drawing.Color.White
        Me.txtLimite12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtLimite12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite12.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtLimite12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite12.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtLimite12.Location = New System.Drawing.Point(408, 434)
        Me.txtLimite12.MaxLength = 50
        Me.txtLimite12.Name = "txtLimite12"
        Me.txtLimite12.ReadOnly = True
        Me.txtLimite12.Size = New System.Drawing.Size(80, 20)
        Me.txtLimite12.TabIndex = 69
        Me.txtLimite12.TabStop = False
        Me.txtLimite12.Text = "0,00"
        Me.txtLimite12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimite12.Visible = False
        '
        'txtLimite11
        '
        Me.txtLimite11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite11.BackColor = System.Drawing.Color.White
        Me.txtLimite11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtLimite11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite11.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtLimite11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite11.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtLimite11.Location = New System.Drawing.Point(408, 402)
        Me.txtLimite11.MaxLength = 50
        Me.txtLimite11.Name = "txtLimite11"
        Me.txtLimite11.ReadOnly = True
        Me.txtLimite11.Size = New System.Drawing.Size(80, 20)
        Me.txtLimite11.TabIndex = 63
        Me.txtLimite11.TabStop = False
        Me.txtLimite11.Text = "0,00"
        Me.txtLimite11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimite11.Visible = False
        '
        'txtLimite10
        '
        Me.txtLimite10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite10.BackColor = System.Drawing.Color.White
        Me.txtLimite10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtLimite10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite10.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtLimite10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite10.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtLimite10.Location = New System.Drawing.Point(408, 370)
        Me.txtLimite10.MaxLength = 50
        Me.txtLimite10.Name = "txtLimite10"
        Me.txtLimite10.ReadOnly = True
        Me.txtLimite10.Size = New System.Drawing.Size(80, 20)
        Me.txtLimite10.TabIndex = 57
        Me.txtLimite10.TabStop = False
        Me.txtLimite10.Text = "0,00"
        Me.txtLimite10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimite10.Visible = False
        '
        'txtLimite9
        '
        Me.txtLimite9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite9.BackColor = System.Drawing.Color.White
        Me.txtLimite9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtLimite9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite9.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtLimite9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite9.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite9.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtLimite9.Location = New System.Drawing.Point(408, 338)
        Me.txtLimite9.MaxLength = 50
        Me.txtLimite9.Name = "txtLimite9"
        Me.txtLimite9.ReadOnly = True
        Me.txtLimite9.Size = New System.Drawing.Size(80, 20)
        Me.txtLimite9.TabIndex = 51
        Me.txtLimite9.TabStop = False
        Me.txtLimite9.Text = "0,00"
        Me.txtLimite9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimite9.Visible = False
        '
        'txtLimite8
        '
        Me.txtLimite8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite8.BackColor = System.Drawing.Color.White
        Me.txtLimite8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtLimite8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite8.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtLimite8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite8.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite8.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtLimite8.Location = New System.Drawing.Point(408, 306)
        Me.txtLimite8.MaxLength = 50
        Me.txtLimite8.Name = "txtLimite8"
        Me.txtLimite8.ReadOnly = True
        Me.txtLimite8.Size = New System.Drawing.Size(80, 20)
        Me.txtLimite8.TabIndex = 45
        Me.txtLimite8.TabStop = False
        Me.txtLimite8.Text = "0,00"
        Me.txtLimite8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimite8.Visible = False
        '
        'txtLimite7
        '
        Me.txtLimite7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite7.BackColor = System.Drawing.Color.White
        Me.txtLimite7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtLimite7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite7.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtLimite7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite7.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite7.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtLimite7.Location = New System.Drawing.Point(408, 274)
        Me.txtLimite7.MaxLength = 50
        Me.txtLimite7.Name = "txtLimite7"
        Me.txtLimite7.ReadOnly = True
        Me.txtLimite7.Size = New System.Drawing.Size(80, 20)
        Me.txtLimite7.TabIndex = 39
        Me.txtLimite7.TabStop = False
        Me.txtLimite7.Text = "0,00"
        Me.txtLimite7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimite7.Visible = False
        '
        'txtLimite6
        '
        Me.txtLimite6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite6.BackColor = System.Drawing.Color.White
        Me.txtLimite6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtLimite6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite6.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtLimite6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite6.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtLimite6.Location = New System.Drawing.Point(408, 242)
        Me.txtLimite6.MaxLength = 50
        Me.txtLimite6.Name = "txtLimite6"
        Me.txtLimite6.ReadOnly = True
        Me.txtLimite6.Size = New System.Drawing.Size(80, 20)
        Me.txtLimite6.TabIndex = 33
        Me.txtLimite6.TabStop = False
        Me.txtLimite6.Text = "0,00"
        Me.txtLimite6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimite6.Visible = False
        '
        'txtLimite5
        '
        Me.txtLimite5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite5.BackColor = System.Drawing.Color.White
        Me.txtLimite5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtLimite5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite5.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtLimite5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite5.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtLimite5.Location = New System.Drawing.Point(408, 210)
        Me.txtLimite5.MaxLength = 50
        Me.txtLimite5.Name = "txtLimite5"
        Me.txtLimite5.ReadOnly = True
        Me.txtLimite5.Size = New System.Drawing.Size(80, 20)
        Me.txtLimite5.TabIndex = 27
        Me.txtLimite5.TabStop = False
        Me.txtLimite5.Text = "0,00"
        Me.txtLimite5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimite5.Visible = False
        '
        'txtLimite4
        '
        Me.txtLimite4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite4.BackColor = System.Drawing.Color.White
        Me.txtLimite4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtLimite4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite4.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtLimite4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite4.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtLimite4.Location = New System.Drawing.Point(408, 178)
        Me.txtLimite4.MaxLength = 50
        Me.txtLimite4.Name = "txtLimite4"
        Me.txtLimite4.ReadOnly = True
        Me.txtLimite4.Size = New System.Drawing.Size(80, 20)
        Me.txtLimite4.TabIndex = 21
        Me.txtLimite4.TabStop = False
        Me.txtLimite4.Text = "0,00"
        Me.txtLimite4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimite4.Visible = False
        '
        'txtLimite3
        '
        Me.txtLimite3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite3.BackColor = System.Drawing.Color.White
        Me.txtLimite3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtLimite3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite3.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtLimite3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite3.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtLimite3.Location = New System.Drawing.Point(408, 146)
        Me.txtLimite3.MaxLength = 50
        Me.txtLimite3.Name = "txtLimite3"
        Me.txtLimite3.ReadOnly = True
        Me.txtLimite3.Size = New System.Drawing.Size(80, 20)
        Me.txtLimite3.TabIndex = 15
        Me.txtLimite3.TabStop = False
        Me.txtLimite3.Text = "0,00"
        Me.txtLimite3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimite3.Visible = False
        '
        'txtLimite2
        '
        Me.txtLimite2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite2.BackColor = System.Drawing.Color.White
        Me.txtLimite2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtLimite2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite2.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtLimite2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite2.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtLimite2.Location = New System.Drawing.Point(408, 114)
        Me.txtLimite2.MaxLength = 50
        Me.txtLimite2.Name = "txtLimite2"
        Me.txtLimite2.ReadOnly = True
        Me.txtLimite2.Size = New System.Drawing.Size(80, 20)
        Me.txtLimite2.TabIndex = 9
        Me.txtLimite2.TabStop = False
        Me.txtLimite2.Text = "0,00"
        Me.txtLimite2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimite2.Visible = False
        '
        'txtLimite1
        '
        Me.txtLimite1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite1.BackColor = System.Drawing.Color.White
        Me.txtLimite1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtLimite1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite1.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtLimite1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite1.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtLimite1.Location = New System.Drawing.Point(408, 82)
        Me.txtLimite1.MaxLength = 50
        Me.txtLimite1.Name = "txtLimite1"
        Me.txtLimite1.ReadOnly = True
        Me.txtLimite1.Size = New System.Drawing.Size(80, 20)
        Me.txtLimite1.TabIndex = 3
        Me.txtLimite1.TabStop = False
        Me.txtLimite1.Text = "0,00"
        Me.txtLimite1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtValor12
        '
        Me.txtValor12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtValor12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor12.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtValor12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor12.ForeColor = System.Drawing.Color.Navy
        Me.txtValor12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtValor12.Location = New System.Drawing.Point(656, 434)
        Me.txtValor12.MaxLength = 8
        Me.txtValor12.Name = "txtValor12"
        Me.txtValor12.Size = New System.Drawing.Size(70, 20)
        Me.txtValor12.TabIndex = 72
        Me.txtValor12.Text = "0,00"
        Me.txtValor12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor12.Visible = False
        '
        'txtValor11
        '
        Me.txtValor11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtValor11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor11.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtValor11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor11.ForeColor = System.Drawing.Color.Navy
        Me.txtValor11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtValor11.Location = New System.Drawing.Point(656, 402)
        Me.txtValor11.MaxLength = 8
        Me.txtValor11.Name = "txtValor11"
        Me.txtValor11.Size = New System.Drawing.Size(70, 20)
        Me.txtValor11.TabIndex = 66
        Me.txtValor11.Text = "0,00"
        Me.txtValor11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor11.Visible = False
        '
        'txtValor10
        '
        Me.txtValor10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtValor10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor10.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtValor10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor10.ForeColor = System.Drawing.Color.Navy
        Me.txtValor10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtValor10.Location = New System.Drawing.Point(656, 370)
        Me.txtValor10.MaxLength = 8
        Me.txtValor10.Name = "txtValor10"
        Me.txtValor10.Size = New System.Drawing.Size(70, 20)
        Me.txtValor10.TabIndex = 60
        Me.txtValor10.Text = "0,00"
        Me.txtValor10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor10.Visible = False
        '
        'txtValor9
        '
        Me.txtValor9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtValor9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor9.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtValor9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor9.ForeColor = System.Drawing.Color.Navy
        Me.txtValor9.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtValor9.Location = New System.Drawing.Point(656, 338)
        Me.txtValor9.MaxLength = 8
        Me.txtValor9.Name = "txtValor9"
        Me.txtValor9.Size = New System.Drawing.Size(70, 20)
        Me.txtValor9.TabIndex = 54
        Me.txtValor9.Text = "0,00"
        Me.txtValor9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor9.Visible = False
        '
        'txtValor8
        '
        Me.txtValor8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtValor8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor8.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtValor8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor8.ForeColor = System.Drawing.Color.Navy
        Me.txtValor8.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtValor8.Location = New System.Drawing.Point(656, 306)
        Me.txtValor8.MaxLength = 8
        Me.txtValor8.Name = "txtValor8"
        Me.txtValor8.Size = New System.Drawing.Size(70, 20)
        Me.txtValor8.TabIndex = 48
        Me.txtValor8.Text = "0,00"
        Me.txtValor8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor8.Visible = False
        '
        'txtValor7
        '
        Me.txtValor7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtValor7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor7.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtValor7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor7.ForeColor = System.Drawing.Color.Navy
        Me.txtValor7.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtValor7.Location = New System.Drawing.Point(656, 274)
        Me.txtValor7.MaxLength = 8
        Me.txtValor7.Name = "txtValor7"
        Me.txtValor7.Size = New System.Drawing.Size(72, 20)
        Me.txtValor7.TabIndex = 42
        Me.txtValor7.Text = "0,00"
        Me.txtValor7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor7.Visible = False
        '
        'txtValor6
        '
        Me.txtValor6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtValor6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor6.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtValor6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor6.ForeColor = System.Drawing.Color.Navy
        Me.txtValor6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtValor6.Location = New System.Drawing.Point(656, 242)
        Me.txtValor6.MaxLength = 8
        Me.txtValor6.Name = "txtValor6"
        Me.txtValor6.Size = New System.Drawing.Size(72, 20)
        Me.txtValor6.TabIndex = 36
        Me.txtValor6.Text = "0,00"
        Me.txtValor6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor6.Visible = False
        '
        'txtValor5
        '
        Me.txtValor5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtValor5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor5.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtValor5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor5.ForeColor = System.Drawing.Color.Navy
        Me.txtValor5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtValor5.Location = New System.Drawing.Point(656, 210)
        Me.txtValor5.MaxLength = 8
        Me.txtValor5.Name = "txtValor5"
        Me.txtValor5.Size = New System.Drawing.Size(72, 20)
        Me.txtValor5.TabIndex = 30
        Me.txtValor5.Text = "0,00"
        Me.txtValor5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor5.Visible = False
        '
        'txtValor4
        '
        Me.txtValor4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtValor4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor4.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtValor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor4.ForeColor = System.Drawing.Color.Navy
        Me.txtValor4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtValor4.Location = New System.Drawing.Point(656, 178)
        Me.txtValor4.MaxLength = 8
        Me.txtValor4.Name = "txtValor4"
        Me.txtValor4.Size = New System.Drawing.Size(72, 20)
        Me.txtValor4.TabIndex = 24
        Me.txtValor4.Text = "0,00"
        Me.txtValor4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor4.Visible = False
        '
        'txtValor3
        '
        Me.txtValor3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtValor3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor3.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtValor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor3.ForeColor = System.Drawing.Color.Navy
        Me.txtValor3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtValor3.Location = New System.Drawing.Point(656, 146)
        Me.txtValor3.MaxLength = 8
        Me.txtValor3.Name = "txtValor3"
        Me.txtValor3.Size = New System.Drawing.Size(72, 20)
        Me.txtValor3.TabIndex = 18
        Me.txtValor3.Text = "0,00"
        Me.txtValor3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor3.Visible = False
        '
        'txtValor2
        '
        Me.txtValor2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtValor2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor2.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtValor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor2.ForeColor = System.Drawing.Color.Navy
        Me.txtValor2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtValor2.Location = New System.Drawing.Point(656, 114)
        Me.txtValor2.MaxLength = 8
        Me.txtValor2.Name = "txtValor2"
        Me.txtValor2.Size = New System.Drawing.Size(72, 20)
        Me.txtValor2.TabIndex = 12
        Me.txtValor2.Text = "0,00"
        Me.txtValor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor2.Visible = False
        '
        'txtValor1
        '
        Me.txtValor1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TransparenteComFoco
        Me.txtValor1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor1.Foco = Controles.TextoNumerico.TipoGotFocus.Comum
        Me.txtValor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor1.ForeColor = System.Drawing.Color.Navy
        Me.txtValor1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varejo
        Me.txtValor1.Location = New System.Drawing.Point(656, 82)
        Me.txtValor1.MaxLength = 8
        Me.txtValor1.Name = "txtValor1"
        Me.txtValor1.Size = New System.Drawing.Size(72, 20)
        Me.txtValor1.TabIndex = 6
        Me.txtValor1.Text = "0,00"
        Me.txtValor1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PowerButton12Parcela
        '
        Me.PowerButton12Parcela.Active = False
        Me.PowerButton12Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdClassic
        Me.PowerButton12Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton12Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton12Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.DefaultClick
        Me.PowerButton12Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton12Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton12Parcela.DisabledGradient = True
        Me.PowerButton12Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton12Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton12Parcela.DisabledImage = CType(resources.GetObject("PowerButton12Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton12Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton12Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton12Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton12Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton12Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton12Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton12Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariantFromTopToBottom
        Me.PowerButton12Parcela.EnableDownProperties = False
        Me.PowerButton12Parcela.EnableMouseInProperties = False
        Me.PowerButton12Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatPowerButton
        Me.PowerButton12Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton12Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton12Parcela.Gradient = True
        Me.PowerButton12Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton12Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton12Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton12Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Diminish
        Me.PowerButton12Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PowerButton12Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton12Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton12Parcela.Location = New System.Drawing.Point(8, 430)
        Me.PowerButton12Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuPowerButtonVariant
        Me.PowerButton12Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton12Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem13})
        Me.PowerButton12Parcela.MenuSidebar = True
        Me.PowerButton12Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton12Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton12Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton12Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton12Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.DefaultClick
        Me.PowerButton12Parcela.Name = "PowerButton12Parcela"
        Me.PowerButton12Parcela.ShowDefaultBorder = False
        Me.PowerButton12Parcela.Size = New System.Drawing.Size(728, 28)
        Me.PowerButton12Parcela.TabIndex = 84
        Me.PowerButton12Parcela.Text = "12º"
        Me.PowerButton12Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton12Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton12Parcela.Visible = False
        Me.PowerButton12Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'PowerButtonMenuItem13
        '
        Me.PowerButtonMenuItem13.Index = 0
        Me.PowerButtonMenuItem13.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem13.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem13.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem13.Text = "Fechar Conta"
        '
        'PowerButton11Parcela
        '
        Me.PowerButton11Parcela.Active = False
        Me.PowerButton11Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdClassic
        Me.PowerButton11Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton11Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton11Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.DefaultClick
        Me.PowerButton11Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton11Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11Parcela.DisabledGradient = True
        Me.PowerButton11Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton11Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton11Parcela.DisabledImage = CType(resources.GetObject("PowerButton11Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton11Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton11Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton11Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton11Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton11Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton11Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariantFromTopToBottom
        Me.PowerButton11Parcela.EnableDownProperties = False
        Me.PowerButton11Parcela.EnableMouseInProperties = False
        Me.PowerButton11Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatPowerButton
        Me.PowerButton11Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton11Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton11Parcela.Gradient = True
        Me.PowerButton11Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton11Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton11Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton11Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Diminish
        Me.PowerButton11Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PowerButton11Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton11Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton11Parcela.Location = New System.Drawing.Point(8, 398)
        Me.PowerButton11Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuPowerButtonVariant
        Me.PowerButton11Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton11Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem12})
        Me.PowerButton11Parcela.MenuSidebar = True
        Me.PowerButton11Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton11Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton11Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton11Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.DefaultClick
        Me.PowerButton11Parcela.Name = "PowerButton11Parcela"
        Me.PowerButton11Parcela.ShowDefaultBorder = False
        Me.PowerButton11Parcela.Size = New System.Drawing.Size(728, 28)
        Me.PowerButton11Parcela.TabIndex = 84
        Me.PowerButton11Parcela.Text = "11º"
        Me.PowerButton11Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton11Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton11Parcela.Visible = False
        Me.PowerButton11Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'PowerButtonMenuItem12
        '
        Me.PowerButtonMenuItem12.Index = 0
        Me.PowerButtonMenuItem12.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem12.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem12.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem12.Text = "Fechar Conta"
        '
        'PowerButton10Parcela
        '
        Me.PowerButton10Parcela.Active = False
        Me.PowerButton10Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdClassic
        Me.PowerButton10Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton10Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton10Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.DefaultClick
        Me.PowerButton10Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton10Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton10Parcela.DisabledGradient = True
        Me.PowerButton10Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton10Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton10Parcela.DisabledImage = CType(resources.GetObject("PowerButton10Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton10Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton10Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton10Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton10Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton10Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton10Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton10Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariantFromTopToBottom

    End Sub

#End Region

End Class
