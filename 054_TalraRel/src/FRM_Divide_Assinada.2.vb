Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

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
        Me.txtLimite10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtLimite10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite10.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtLimite10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite10.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite10.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtLimite10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtLimite9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtLimite9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite9.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtLimite9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite9.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite9.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtLimite9.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtLimite8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtLimite8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite8.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtLimite8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite8.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite8.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtLimite8.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtLimite7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtLimite7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite7.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtLimite7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite7.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite7.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtLimite7.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtLimite6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtLimite6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite6.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtLimite6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite6.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite6.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtLimite6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtLimite5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtLimite5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite5.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtLimite5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite5.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite5.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtLimite5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtLimite4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtLimite4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite4.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtLimite4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite4.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite4.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtLimite4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtLimite3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtLimite3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite3.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtLimite3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite3.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite3.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtLimite3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtLimite2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtLimite2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite2.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtLimite2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite2.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite2.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtLimite2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtLimite1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtLimite1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite1.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtLimite1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite1.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite1.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtLimite1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtValor12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtValor12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor12.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValor12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor12.ForeColor = System.Drawing.Color.Navy
        Me.txtValor12.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtValor12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtValor11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtValor11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor11.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValor11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor11.ForeColor = System.Drawing.Color.Navy
        Me.txtValor11.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtValor11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtValor10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtValor10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor10.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValor10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor10.ForeColor = System.Drawing.Color.Navy
        Me.txtValor10.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtValor10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtValor9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtValor9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor9.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValor9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor9.ForeColor = System.Drawing.Color.Navy
        Me.txtValor9.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtValor9.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtValor8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtValor8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor8.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValor8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor8.ForeColor = System.Drawing.Color.Navy
        Me.txtValor8.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtValor8.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtValor7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtValor7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor7.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValor7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor7.ForeColor = System.Drawing.Color.Navy
        Me.txtValor7.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtValor7.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtValor6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtValor6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor6.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValor6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor6.ForeColor = System.Drawing.Color.Navy
        Me.txtValor6.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtValor6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtValor5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtValor5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor5.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValor5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor5.ForeColor = System.Drawing.Color.Navy
        Me.txtValor5.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtValor5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtValor4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtValor4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor4.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor4.ForeColor = System.Drawing.Color.Navy
        Me.txtValor4.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtValor4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtValor3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtValor3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor3.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor3.ForeColor = System.Drawing.Color.Navy
        Me.txtValor3.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtValor3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtValor2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtValor2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor2.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor2.ForeColor = System.Drawing.Color.Navy
        Me.txtValor2.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtValor2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.txtValor1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtValor1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor1.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtValor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor1.ForeColor = System.Drawing.Color.Navy
        Me.txtValor1.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtValor1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtValor1.Location = New System.Drawing.Point(656, 82)
        Me.txtValor1.MaxLength = 8
        Me.txtValor1.Name = "txtValor1"
        Me.txtValor1.Size = New System.Drawing.Size(72, 20)
        Me.txtValor1.TabIndex = 6
        Me.txtValor1.Text = "0,00"
        Me.txtValor1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSaldo12
        '
        Me.txtSaldo12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo12.BackColor = System.Drawing.Color.White
        Me.txtSaldo12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtSaldo12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo12.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo12.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo12.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtSaldo12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSaldo12.Location = New System.Drawing.Point(496, 434)
        Me.txtSaldo12.MaxLength = 50
        Me.txtSaldo12.Name = "txtSaldo12"
        Me.txtSaldo12.ReadOnly = True
        Me.txtSaldo12.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo12.TabIndex = 70
        Me.txtSaldo12.TabStop = False
        Me.txtSaldo12.Text = "0,00"
        Me.txtSaldo12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo12.Visible = False
        '
        'txtSaldo11
        '
        Me.txtSaldo11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo11.BackColor = System.Drawing.Color.White
        Me.txtSaldo11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtSaldo11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo11.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo11.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo11.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtSaldo11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSaldo11.Location = New System.Drawing.Point(496, 402)
        Me.txtSaldo11.MaxLength = 50
        Me.txtSaldo11.Name = "txtSaldo11"
        Me.txtSaldo11.ReadOnly = True
        Me.txtSaldo11.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo11.TabIndex = 64
        Me.txtSaldo11.TabStop = False
        Me.txtSaldo11.Text = "0,00"
        Me.txtSaldo11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo11.Visible = False
        '
        'txtSaldo10
        '
        Me.txtSaldo10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo10.BackColor = System.Drawing.Color.White
        Me.txtSaldo10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtSaldo10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo10.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo10.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo10.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtSaldo10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSaldo10.Location = New System.Drawing.Point(496, 370)
        Me.txtSaldo10.MaxLength = 50
        Me.txtSaldo10.Name = "txtSaldo10"
        Me.txtSaldo10.ReadOnly = True
        Me.txtSaldo10.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo10.TabIndex = 58
        Me.txtSaldo10.TabStop = False
        Me.txtSaldo10.Text = "0,00"
        Me.txtSaldo10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo10.Visible = False
        '
        'txtSaldo9
        '
        Me.txtSaldo9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo9.BackColor = System.Drawing.Color.White
        Me.txtSaldo9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtSaldo9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo9.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo9.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo9.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtSaldo9.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSaldo9.Location = New System.Drawing.Point(496, 338)
        Me.txtSaldo9.MaxLength = 50
        Me.txtSaldo9.Name = "txtSaldo9"
        Me.txtSaldo9.ReadOnly = True
        Me.txtSaldo9.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo9.TabIndex = 52
        Me.txtSaldo9.TabStop = False
        Me.txtSaldo9.Text = "0,00"
        Me.txtSaldo9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo9.Visible = False
        '
        'txtSaldo8
        '
        Me.txtSaldo8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo8.BackColor = System.Drawing.Color.White
        Me.txtSaldo8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtSaldo8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo8.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo8.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo8.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtSaldo8.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSaldo8.Location = New System.Drawing.Point(496, 306)
        Me.txtSaldo8.MaxLength = 50
        Me.txtSaldo8.Name = "txtSaldo8"
        Me.txtSaldo8.ReadOnly = True
        Me.txtSaldo8.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo8.TabIndex = 46
        Me.txtSaldo8.TabStop = False
        Me.txtSaldo8.Text = "0,00"
        Me.txtSaldo8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo8.Visible = False
        '
        'txtSaldo7
        '
        Me.txtSaldo7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo7.BackColor = System.Drawing.Color.White
        Me.txtSaldo7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtSaldo7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo7.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo7.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo7.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtSaldo7.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSaldo7.Location = New System.Drawing.Point(496, 274)
        Me.txtSaldo7.MaxLength = 50
        Me.txtSaldo7.Name = "txtSaldo7"
        Me.txtSaldo7.ReadOnly = True
        Me.txtSaldo7.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo7.TabIndex = 40
        Me.txtSaldo7.TabStop = False
        Me.txtSaldo7.Text = "0,00"
        Me.txtSaldo7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo7.Visible = False
        '
        'txtSaldo6
        '
        Me.txtSaldo6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo6.BackColor = System.Drawing.Color.White
        Me.txtSaldo6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtSaldo6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo6.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo6.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo6.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtSaldo6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSaldo6.Location = New System.Drawing.Point(496, 242)
        Me.txtSaldo6.MaxLength = 50
        Me.txtSaldo6.Name = "txtSaldo6"
        Me.txtSaldo6.ReadOnly = True
        Me.txtSaldo6.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo6.TabIndex = 34
        Me.txtSaldo6.TabStop = False
        Me.txtSaldo6.Text = "0,00"
        Me.txtSaldo6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo6.Visible = False
        '
        'txtSaldo5
        '
        Me.txtSaldo5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo5.BackColor = System.Drawing.Color.White
        Me.txtSaldo5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtSaldo5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo5.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo5.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo5.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtSaldo5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSaldo5.Location = New System.Drawing.Point(496, 210)
        Me.txtSaldo5.MaxLength = 50
        Me.txtSaldo5.Name = "txtSaldo5"
        Me.txtSaldo5.ReadOnly = True
        Me.txtSaldo5.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo5.TabIndex = 28
        Me.txtSaldo5.TabStop = False
        Me.txtSaldo5.Text = "0,00"
        Me.txtSaldo5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo5.Visible = False
        '
        'txtSaldo4
        '
        Me.txtSaldo4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo4.BackColor = System.Drawing.Color.White
        Me.txtSaldo4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtSaldo4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo4.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo4.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo4.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtSaldo4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSaldo4.Location = New System.Drawing.Point(496, 178)
        Me.txtSaldo4.MaxLength = 50
        Me.txtSaldo4.Name = "txtSaldo4"
        Me.txtSaldo4.ReadOnly = True
        Me.txtSaldo4.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo4.TabIndex = 22
        Me.txtSaldo4.TabStop = False
        Me.txtSaldo4.Text = "0,00"
        Me.txtSaldo4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo4.Visible = False
        '
        'txtSaldo3
        '
        Me.txtSaldo3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo3.BackColor = System.Drawing.Color.White
        Me.txtSaldo3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtSaldo3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo3.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo3.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo3.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtSaldo3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSaldo3.Location = New System.Drawing.Point(496, 146)
        Me.txtSaldo3.MaxLength = 50
        Me.txtSaldo3.Name = "txtSaldo3"
        Me.txtSaldo3.ReadOnly = True
        Me.txtSaldo3.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo3.TabIndex = 16
        Me.txtSaldo3.TabStop = False
        Me.txtSaldo3.Text = "0,00"
        Me.txtSaldo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo3.Visible = False
        '
        'txtSaldo2
        '
        Me.txtSaldo2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo2.BackColor = System.Drawing.Color.White
        Me.txtSaldo2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtSaldo2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo2.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo2.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo2.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtSaldo2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSaldo2.Location = New System.Drawing.Point(496, 114)
        Me.txtSaldo2.MaxLength = 50
        Me.txtSaldo2.Name = "txtSaldo2"
        Me.txtSaldo2.ReadOnly = True
        Me.txtSaldo2.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo2.TabIndex = 10
        Me.txtSaldo2.TabStop = False
        Me.txtSaldo2.Text = "0,00"
        Me.txtSaldo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo2.Visible = False
        '
        'txtSaldo1
        '
        Me.txtSaldo1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo1.BackColor = System.Drawing.Color.White
        Me.txtSaldo1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Todos
        Me.txtSaldo1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo1.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo1.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo1.Formatacao = Controles.TextoNumerico.TipoFormatacao.MOEDA
        Me.txtSaldo1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSaldo1.Location = New System.Drawing.Point(496, 82)
        Me.txtSaldo1.MaxLength = 50
        Me.txtSaldo1.Name = "txtSaldo1"
        Me.txtSaldo1.ReadOnly = True
        Me.txtSaldo1.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo1.TabIndex = 4
        Me.txtSaldo1.TabStop = False
        Me.txtSaldo1.Text = "0,00"
        Me.txtSaldo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBuscarPor
        '
        Me.lblBuscarPor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBuscarPor.ForeColor = System.Drawing.Color.Navy
        Me.lblBuscarPor.Location = New System.Drawing.Point(16, 12)
        Me.lblBuscarPor.Name = "lblBuscarPor"
        Me.lblBuscarPor.Size = New System.Drawing.Size(80, 22)
        Me.lblBuscarPor.TabIndex = 107
        Me.lblBuscarPor.Text = "Buscar Por :"
        Me.lblBuscarPor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PanelControl1)
        Me.Panel1.Controls.Add(Me.cboLoja)
        Me.Panel1.Controls.Add(Me.cboPesquisa)

    End Sub

End Class
